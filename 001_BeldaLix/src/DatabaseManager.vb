''' <summary>
''' SQL Server instances that this machine can see, for the server lists of FormDBSettings and
''' FormInportSettings. Mono does not implement SqlDataSourceEnumerator (it throws
''' NotImplementedException); both callers swallow the failure and leave their list empty.
''' </summary>
Public Class DatabaseManager

    ''' <summary>
    ''' "Server" for a default instance, "Server\Instance" for a named one.
    ''' </summary>
    Public Function SQLServerList() As String()
        Dim servers As New List(Of String)
        Dim table As DataTable = System.Data.Sql.SqlDataSourceEnumerator.Instance.GetDataSources()
        For Each row As DataRow In table.Rows
            Dim name As String = row("ServerName").ToString
            If row("InstanceName").ToString <> String.Empty Then
                name &= "\" & row("InstanceName").ToString
            End If
            servers.Add(name)
        Next
        Return servers.ToArray()
    End Function

End Class
