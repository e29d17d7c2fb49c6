''' <summary>
''' Signs users in against a database user master, registers new users with a mail alias and a
''' confirmation mail, and checks access to individual functions. Results go into the cl_rootData
''' passed to the constructor rather than being returned, so other code sees the login state, the
''' user row and the account rows through that shared object. The user data in rootData is only
''' filled after logIn succeeds, and the logind and logoutd events fire only after rootData has been
''' updated. Each query uses the client the caller passes in, and addUser also opens its own
''' connection for the alias and mailbox tables.
''' </summary>
Public Class cl_authServerOper
    ''' <summary>
    ''' Login, master and account data are written into this shared object so any holder of the same
    ''' cl_rootData reads the current state.
    ''' </summary>
    Private _ROOTDATA As cl_rootData
    Public Sub New(ByRef rootData As cl_rootData)
        _ROOTDATA = rootData
    End Sub

    ''' <summary>
    ''' Raised at the end of a successful logIn, after rootData already holds the user and account
    ''' rows.
    ''' </summary>
    Public Event logind()
    ''' <summary>
    ''' Raised by logOut only after the user data has been cleared and the login flag reset.
    ''' </summary>
    Public Event logoutd()

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a quoted SQL literal, for
    ''' example O'Neil\ becomes O''Neil\\. A Nothing value is returned as Nothing.
    ''' </summary>
    Private Shared Function escSql(ByVal val As String) As String
        If val Is Nothing Then Return val
        Return val.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' On failure it returns False and leaves rootData untouched. On success rootData holds the
    ''' user row as a dictionary and that user's account rows as an array, and logind is raised.
    ''' </summary>
    Public Function logIn(ByVal id As String, ByVal pass As String, ByRef mySqlClient As lordatix.hs_mySql_ins_var) As Boolean

        Dim res As String(,) = mySqlClient.sql_dr_return(cl_rootData.e_remDbTables.t_userMas.ToString,
                                               [Enum].GetNames(GetType(cl_rootData.e_userMasCol)),
                                               "c_mailAdrr='" & escSql(id) & "' and c_pass='" & escSql(pass) & "'")

        ' A first cell holding "can" is handled as no matching user, so the login fails.
        If res(0, 0) = "can" Then
            Return False

        End If

        ' The first result row becomes a dictionary keyed by e_userMasCol names. It must be set
        ' before the next query, which reads c_userCode from it.
        _ROOTDATA.rp_userMasData = lordatix.hs_var.cnvOneRowD2ToDic(res, GetType(cl_rootData.e_userMasCol))

        _ROOTDATA.rp_accMasData = mySqlClient.sql_dr_return(cl_rootData.e_remDbTables.t_accountMas.ToString,
                                                            [Enum].GetNames(GetType(cl_rootData.e_accMasCol)),
                                                            "c_userCode=" & _ROOTDATA.rp_userMasData(cl_rootData.e_userMasCol.c_userCode.ToString))

        ' The flag and event come last, so handlers of logind see both data sets already loaded.
        _ROOTDATA.rp_isLogin = True
        RaiseEvent logind()

        Return True
    End Function

    Public Sub logOut()
        _ROOTDATA.rp_userMasData = Nothing
        _ROOTDATA.rp_accMasData = Nothing
        _ROOTDATA.rp_isLogin = False
        RaiseEvent logoutd()

    End Sub

    ''' <summary>
    ''' Inserts a disabled user with a fresh 22-character auth code, creates a mail alias and
    ''' mailbox, stores that address and password on the user row, then mails the confirmation link.
    ''' The caller's dictionary gains the flag and auth-code entries because Dictionary is a
    ''' reference type.
    ''' </summary>
    Public Function addUser(ByVal inputData As Dictionary(Of String, String), ByRef mySqlClient As lordatix.hs_mySql_ins_var) As Boolean
        Dim authCode As String = lordatix.hs_string.CreateRandomString(22)

        inputData(cl_rootData.e_userMasCol.c_enabFlag.ToString) = "false"
        inputData(cl_rootData.e_userMasCol.c_delFlag.ToString) = "false"
        inputData(cl_rootData.e_userMasCol.c_authString.ToString) = authCode

        ' addNewRow returns the generated codes, and the first one is the new c_userCode used
        ' below for the alias, the update and the link.
        Dim userCode As Integer = mySqlClient.addNewRow(cl_rootData.e_remDbTables.t_userMas.ToString,
                                    cl_rootData.e_userMasCol.c_userCode.ToString,
                                    lordatix.hs_var.cnvDicToD2(inputData, True, False), 1)(0)

        'aliasの作成
        Dim mysqlcline As New lordatix.hs_mySql_ins_var(My.Settings.CONSTRING_postFix)

        ' The alias is three lower-cased random characters followed by the user code, for example
        ' "AbC" and code 42 give "abc42". It is used as the local part of the address and in
        ' several mailbox fields.
        Dim randomstr As String = lordatix.hs_string.CreateRandomString(3).ToLower & userCode, privenoMailAdrr As String = randomstr & "@ordermail.example"
        Dim privenoPass As String = lordatix.hs_string.CreateRandomString(8)

        Dim sql As String = "INSERT INTO alias VALUES('" & privenoMailAdrr & "','" & privenoMailAdrr & "','priveno','" & Now.ToString("G") & "','" & Now.ToString("G") & "','1');"
        mysqlcline.sql(sql)

        sql = "INSERT INTO mailbox VALUES('" & privenoMailAdrr & "','" & privenoPass & "','" & randomstr & " priveno user','ordermail.example/" & randomstr & "/','0','" & randomstr & "','ordermail.example','" & Now.ToString("G") & "','" & Now.ToString("G") & "','1');"
        mysqlcline.sql(sql)

        ' The first index selects name (0) or value (1), and the second selects the field, so this
        ' updates two columns.
        Dim vals(1, 1) As String
        vals(0, 0) = cl_rootData.e_userMasCol.c_privenoMail.ToString
        vals(1, 0) = privenoMailAdrr
        vals(0, 1) = cl_rootData.e_userMasCol.c_privenoPass.ToString
        vals(1, 1) = privenoPass

        mySqlClient.upDateRow(cl_rootData.e_remDbTables.t_userMas.ToString,
                                    cl_rootData.e_userMasCol.c_userCode.ToString,
                                    userCode, vals)
        'メール送信
        Dim title, body, mailAdrr As String
        title = "【注文管理システム】メールアドレス認証のご案内"

        ' The template is read as Shift_JIS from the current working directory. {0} receives the
        ' staff name, and {1} receives the link carrying the user code and auth code.
        body = String.Format(lordatix.hs_string.textIn(IO.Path.Combine(IO.Directory.GetCurrentDirectory, "userAuthMail.txt"), "shift_jis"), inputData(cl_rootData.e_userMasCol.c_satffName.ToString), "http://ordermail.example/auth.php?uc=" & userCode & "&ac=" & authCode)
        mailAdrr = inputData(cl_rootData.e_userMasCol.c_mailAdrr.ToString)

        ' Only this send decides the return value, and the copy sent on the next line is not
        ' checked.
        Dim res As Integer = lordatix.hs_mail.sendMail(_ROOTDATA.rp_smtpSerVer, _ROOTDATA.rp_supportMailAderr, _ROOTDATA.rp_mailPass, _ROOTDATA.rp_supportMailAderr, mailAdrr, title, body, _ROOTDATA.rp_mailPort)
        lordatix.hs_mail.sendMail(_ROOTDATA.rp_smtpSerVer, _ROOTDATA.rp_supportMailAderr, _ROOTDATA.rp_mailPass, _ROOTDATA.rp_supportMailAderr, "copy@mailcopy.example", title, body, _ROOTDATA.rp_mailPort)

        If Not res = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns True when no user row has this address yet, meaning it is still free to register.
    ''' </summary>
    Public Function authMailAdrr(ByVal mailAdrr As String, ByVal mySqlClient As lordatix.hs_mySql_ins_var) As Boolean
        Dim userCount As Integer = mySqlClient.sql_count_int(cl_rootData.e_remDbTables.t_userMas.ToString, "c_mailAdrr='" & escSql(mailAdrr) & "'")

        If userCount = 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Loads the whole function master into rootData and also hands over rootData's function
    ''' dictionary, keyed by c_funcCode.
    ''' </summary>
    Public Sub setRp_funcMasData(ByVal mySqlClient As lordatix.hs_mySql_ins_var)
        _ROOTDATA.rp_funcMasData = mySqlClient.sql_dr_return_with_dictionsry(cl_rootData.e_remDbTables.t_funcMas.ToString,
                                                       [Enum].GetNames(GetType(cl_rootData.e_funcMasCol)),
                                                       cl_rootData.e_funcMasCol.c_funcCode, _ROOTDATA.rp_funcMasDataDic)
    End Sub

    ''' <summary>
    ''' Passes an empty condition, so no filter is added to the pattern query.
    ''' </summary>
    Public Sub setRp_importPatternData(ByVal mySqlClient As lordatix.hs_mySql_ins_var)
        _ROOTDATA.rp_importPatternData = mySqlClient.sql_dr_return(cl_rootData.e_remDbTables.t_importPattern.ToString,
                                                       [Enum].GetNames(GetType(cl_rootData.e_importPatternCol)), "")
    End Sub

    Public Sub setRp_mallTypeMasData(ByVal mySqlClient As lordatix.hs_mySql_ins_var)
        _ROOTDATA.rp_mallTypeMasData = mySqlClient.sql_dr_return_with_dictionsry(cl_rootData.e_remDbTables.t_mallTypeMas.ToString,
                                                          [Enum].GetNames(GetType(cl_rootData.e_mallTypeCol)),
                                                          cl_rootData.e_mallTypeCol.c_mallTypeCode, _ROOTDATA.rp_mallTypeMasDataDic)
    End Sub
    Public Sub setRp_couponMasData(ByVal mySqlClient As lordatix.hs_mySql_ins_var)
        _ROOTDATA.rp_couponMasData = mySqlClient.sql_dr_return_with_dictionsry(cl_rootData.e_remDbTables.t_couponMas.ToString,
                                                          [Enum].GetNames(GetType(cl_rootData.e_couponMasCol)),
                                                          cl_rootData.e_couponMasCol.c_couponCode, _ROOTDATA.rp_couponMasDataDic, "")
    End Sub

    ''' <summary>
    ''' Builds a lookup from c_funcCode to c_funcName from the function master.
    ''' </summary>
    Public Sub setRp_funcCodeToFuncNameDic(ByVal mySqlClient As lordatix.hs_mySql_ins_var)
        _ROOTDATA.rp_funcCodeToFuncNameDic = mySqlClient.getDyctionary(cl_rootData.e_remDbTables.t_funcMas.ToString, cl_rootData.e_funcMasCol.c_funcCode.ToString,
                                                                 cl_rootData.e_funcMasCol.c_funcName.ToString, "")
    End Sub

    ''' <summary>
    ''' Returns True when at least one enabled account row links the user to the function and the
    ''' current time lies between c_startDay and c_endDay, both inclusive.
    ''' </summary>
    Public Function isAuthCheack(ByVal userCode As String, ByVal funcCode As String, ByVal mySqlClient As lordatix.hs_mySql_ins_var) As Boolean
        ' The time comes from an NTP query over a socket, so the period check does not depend on
        ' the local clock.
        Dim now As DateTime = lordatix.hs_getGloTime.DoSocketNTPTime
        ' The DateTime is concatenated in its default string form, so the text compared depends on
        ' the current culture.
        Dim res As Integer = mySqlClient.sql_count_int(cl_rootData.e_remDbTables.t_accountMas.ToString, "c_userCode='" & escSql(userCode) & "' and c_funcCode='" & escSql(funcCode) & "' and c_enabFlag=true and " &
                                         "c_startDay<='" & now & "' and c_endDay>='" & now & "'")

        If res >= 1 Then
            Return True
        End If

        Return False
    End Function

End Class
