Namespace Global.Fennoren.Web.Help

    ''' <summary>How Helper.FormatErrorMessage gives an error's message.</summary>
    Public Enum ErrorMsgFormat
        Text
    End Enum

End Namespace
