Imports System.Data.Common

Namespace Global.Fennoren.Web.Help

    ''' <summary>Parameters and adapters of the provider that a connection or command belongs to.</summary>
    Public NotInheritable Class Factory

        ''' <summary>
        ''' The factory comes from the connection's own type, so the parameter always belongs to the
        ''' same provider as the connection. The name is set exactly as passed.
        ''' </summary>
        Public Shared Function CreateParameter(ByVal Con As DbConnection, ByVal Name As String, ByVal Value As Object) As DbParameter
            Dim Parameter As DbParameter = DbProviderFactories.GetFactory(Con).CreateParameter()
            Parameter.ParameterName = Name
            Parameter.Value = Value
            Return Parameter
        End Function

        ''' <summary>
        ''' Cmd.Connection must already be set, because the provider's factory is looked up from it.
        ''' Only SelectCommand is set, so the adapter can fill but has no insert, update or delete
        ''' command.
        ''' </summary>
        Public Shared Function CreateAdapter(ByVal Cmd As DbCommand) As DbDataAdapter
            Dim Adapter As DbDataAdapter = DbProviderFactories.GetFactory(Cmd.Connection).CreateDataAdapter()
            Adapter.SelectCommand = Cmd
            Return Adapter
        End Function

    End Class

End Namespace
