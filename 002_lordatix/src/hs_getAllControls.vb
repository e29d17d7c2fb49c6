''' <summary>
''' Walks a control tree depth-first and passes each descendant to hooks that subclasses override.
''' Every child goes to setProseccAllControls. A child whose exact type is TextBox, CheckBox,
''' RadioButton, Button or DateTimePicker also goes to the matching typed hook. Each child is
''' handled only after its own descendants. The test is exact type equality, so subclasses of these
''' controls get only the general hook.
''' </summary>
Public MustInherit Class hs_getAllControls
    Protected MustOverride Sub setProseccAllControls(ByRef control As Control)
    Protected MustOverride Sub setProseccTextbox(ByRef control As Windows.Forms.TextBox)
    Protected MustOverride Sub setProseccChecBox(ByRef control As Windows.Forms.CheckBox)
    Protected MustOverride Sub setProseccRadioButtom(ByRef control As Windows.Forms.RadioButton)
    Protected MustOverride Sub setProseccButtom(ByRef control As Windows.Forms.Button)
    Protected MustOverride Sub setProseccDateTimePicker(ByRef control As Windows.Forms.DateTimePicker)
    ''' <summary>
    ''' The control passed in is never handed to a hook itself; only the controls below it are.
    ''' </summary>
    Public Sub GetAllControls(ByVal control As Windows.Forms.Control)
        '指定されたコントロールのすべての子コントロールを探す
        If control.HasChildren = True Then
            Dim c1 As Control
            '再帰処理
            For Each c1 In control.Controls
                GetAllControls(c1)
                Call setProseccAllControls(c1)
                If (c1.GetType.Equals(GetType(Windows.Forms.TextBox))) Then
                    Call setProseccTextbox(c1)
                End If
                If (c1.GetType.Equals(GetType(Windows.Forms.CheckBox))) Then
                    Call setProseccChecBox(c1)
                End If
                If (c1.GetType.Equals(GetType(Windows.Forms.RadioButton))) Then
                    Call setProseccRadioButtom(c1)
                End If
                If (c1.GetType.Equals(GetType(Windows.Forms.Button))) Then
                    Call setProseccButtom(c1)
                End If
                If (c1.GetType.Equals(GetType(Windows.Forms.DateTimePicker))) Then
                    Call setProseccDateTimePicker(c1)
                End If
            Next c1
        End If
    End Sub
End Class
