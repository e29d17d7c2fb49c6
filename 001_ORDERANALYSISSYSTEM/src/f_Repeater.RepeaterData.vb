' Defines a plain data holder for one aggregation period's customer, order, sales and profit
' figures, nested in the partial form class, along with enumerations whose members carry Japanese
' item and column labels. The holder has no logic and every field is public, so whatever code
' fills it and reads it shares the values directly. Enum members take values from zero in
' declaration order unless a value is given, so reordering them changes their numbers.
Imports System.Data.SqlClient



Partial Public Class f_Repeater
    Inherits System.Windows.Forms.Form

    Public Class cl_repeaterData
        Public _period_start As Date
        Public _period_end As Date
        Public _newCustomerCount As Integer
        Public _repCustomerCount As Integer

        Public _allCustomerCount As Integer
        ''' <summary>
        ''' Declared as Single while the counts above are Integer, so it can hold a fractional
        ''' value.
        ''' </summary>
        Public _limitRepCustomerCount As Single

        Public _orderCount As Single
        Public _repeaterRate As Single
        Public _repeatRate As Single

        ''' <summary>
        ''' These start as an empty string, so reading one before it is set gives an empty string
        ''' rather than Nothing.
        ''' </summary>
        Public _dbSet_uriage As String = ""
        Public _dbSet_accesserCount As String = ""
        Public _dbSet_tenkanritu As String = ""
        Public _dbSet_koukokuhi As String = ""
        Public _dbSet_riekiritu As String = ""

        Public _uriage_newCustomer As Integer
        Public _uriage_repCustomer As Integer
        Public _kyakutanka_newCustomer As Integer
        Public _kyakutanka_repCustomer As Integer

        Public _repUriagemikomi As Integer
        Public _maxUriagemikomi As Integer
        Public _maxRieki As Integer

        Public _riekiByOrder As Integer

        Public _newCustomerOrderCount As Integer
        Public _repCustomerOrderCount As Integer
        Public _ridatuCustomerCount As Integer
    End Class

    Enum e_dgBasicCalc
        新規顧客の購入回数
        リピーター購入回数
        年月
        リピート率
        リピーター人数
        リピーターの平均購入回数
        新規顧客数
        離脱者数
        新規客からの売上
        リピータからの売上
        新規客の客単価
        リピータの客単価
        利益率
        新規客がリピータになった時の売上見込
        売上見込
        リピータを見込んだ利益
        注文の利益
    End Enum
    Enum e_dgDataCol
        項目名
        数値
        値
        説明
    End Enum
    Enum e_dgDispType
        簡易表示
        詳細表示
    End Enum
    Enum e_dgDispMode
        Disp = 0
        Edit = 1
    End Enum
    Enum e_dgDateCol_dit
        集計期間
        リピート率
        注文数
        顧客数
        リピーター数
        新規顧客
        平均リピート回数
    End Enum


End Class
