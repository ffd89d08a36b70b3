Imports System.Configuration
Imports System.Data
Imports System.Data.Common
Imports MySqlConnector

Namespace Global.Fennoren.Web.Help

    ''' <summary>
    ''' Database and text helpers of the web pages. The connection is "Fennoren" of web.config.
    ''' </summary>
    Public NotInheritable Class Helper

        Private Shared ReadOnly Provider As DbProviderFactory = MySqlConnectorFactory.Instance

        Private Shared ReadOnly Ones As String() = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", _
            "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}

        Private Shared ReadOnly Tens As String() = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}

        Private Shared ReadOnly GroupSizes As Long() = {10000000, 100000, 1000, 100}

        Private Shared ReadOnly GroupNames As String() = {"Crore", "Lakh", "Thousand", "Hundred"}

        Public Shared Function GetConnection() As DbConnection
            Dim Con As DbConnection = Provider.CreateConnection()
            Con.ConnectionString = ConfigurationManager.ConnectionStrings("Fennoren").ConnectionString
            Return Con
        End Function

        Public Shared Function GetCommand() As DbCommand
            Return Provider.CreateCommand()
        End Function

        ''' <summary>
        ''' Runs the stored procedure for the store and returns its one value as text, or the error's message.
        ''' </summary>
        Public Shared Function GetResult4StoredProcedure(ByVal ProcedureName As String, ByVal StoreCode As Object) As String
            Try
                Using Con As DbConnection = GetConnection(), Cmd As DbCommand = GetCommand()
                    Cmd.Connection = Con
                    Cmd.CommandType = CommandType.StoredProcedure
                    Cmd.CommandText = ProcedureName
                    Cmd.Parameters.Add(Factory.CreateParameter(Con, "StoreCode", StoreCode))
                    Con.Open()
                    Return Convert.ToString(Cmd.ExecuteScalar())
                End Using
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

        ''' <summary>
        ''' The composite format string of the store's decimal places, such as {0:0.00}; DefaultDecimals where the
        ''' store has none. The page passes False for the region, company and transaction levels, which are not kept here.
        ''' </summary>
        Public Shared Function GetStorePrecision(ByVal Con As DbConnection, ByVal ForRegion As Boolean, ByVal StoreCode As Object, _
                ByVal ForCompany As Boolean, ByVal RegionCode As Object, ByVal InTransaction As Boolean, _
                ByVal Trans As DbTransaction, ByVal DefaultDecimals As Integer) As String
            Dim Places As Object = GetValue(Con, Trans, "SELECT DecimalPlaces FROM Store WHERE StoreCode = @StoreCode", "StoreCode", StoreCode)
            Dim Digits As Integer = If(Places Is Nothing, DefaultDecimals, CInt(Places))
            Return "{0:0" + If(Digits > 0, "." + New String("0"c, Digits), "") + "}"
        End Function

        ''' <summary>The value of an option of the store at the level, or Nothing where it is not set.</summary>
        Public Shared Function GetOptionValue(ByVal OptionLevel As Integer, ByVal OptionID As Integer, ByVal StoreCode As Object, _
                ByVal Con As DbConnection, ByVal Trans As DbTransaction) As Object
            Return GetValue(Con, Trans, "SELECT OptionValue FROM StoreOption WHERE OptionLevel = @OptionLevel AND OptionID = @OptionID AND StoreCode = @StoreCode", _
                "OptionLevel", OptionLevel, "OptionID", OptionID, "StoreCode", StoreCode)
        End Function

        Private Shared Function GetValue(ByVal Con As DbConnection, ByVal Trans As DbTransaction, ByVal Sql As String, ByVal ParamArray NamesAndValues As Object()) As Object
            Using Cmd As DbCommand = GetCommand()
                Cmd.Connection = Con
                Cmd.Transaction = Trans
                Cmd.CommandText = Sql
                For i As Integer = 0 To NamesAndValues.Length - 1 Step 2
                    Cmd.Parameters.Add(Factory.CreateParameter(Con, NamesAndValues(i), NamesAndValues(i + 1)))
                Next
                Dim Value As Object = Cmd.ExecuteScalar()
                Return If(IsDBNull(Value), Nothing, Value)
            End Using
        End Function

        ''' <summary>
        ''' The amount in words, rupees grouped in crores, lakhs and thousands, such as
        ''' "Rupees One Thousand Two Hundred Fifty and Fifty Paise Only" for 1250.50.
        ''' </summary>
        Public Shared Function AmountInWords(ByVal Amount As Decimal) As String
            Dim Rupees As Long = CLng(Decimal.Truncate(Amount))
            Dim Paise As Long = CLng(Decimal.Round((Amount - Rupees) * 100))
            Dim Words As String = "Rupees " + If(Rupees = 0, "Zero", NumberInWords(Rupees))
            If Paise > 0 Then Words += " and " + NumberInWords(Paise) + " Paise"
            Return Words + " Only"
        End Function

        Private Shared Function NumberInWords(ByVal Number As Long) As String
            For i As Integer = 0 To GroupSizes.Length - 1
                If Number >= GroupSizes(i) Then
                    Return (NumberInWords(Number \ GroupSizes(i)) + " " + GroupNames(i) + " " + NumberInWords(Number Mod GroupSizes(i))).Trim()
                End If
            Next
            If Number >= 20 Then Return (Tens(CInt(Number \ 10)) + " " + Ones(CInt(Number Mod 10))).Trim()
            Return Ones(CInt(Number))
        End Function

        ''' <summary>The exception's message, to be shown as plain text.</summary>
        Public Shared Function FormatErrorMessage(ByVal ex As Exception, ByVal Format As ErrorMsgFormat) As String
            Return ex.Message
        End Function

    End Class

End Namespace
