' Stand-in for Microsoft.SqlServer.Smo SmoApplication: lists the SQL servers answering on this machine (loopback TCP 1433), without broadcast.
Imports System.Net
Imports System.Net.Sockets

Namespace Microsoft.SqlServer.Management.Smo

    Public NotInheritable Class SmoApplication

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Ignores localOnly and fills only Name; SMO also returns Server, Instance and Version
        ''' columns.
        ''' </summary>
        Public Shared Function EnumAvailableSqlServers(ByVal localOnly As Boolean) As DataTable
            Dim servers As New DataTable("SqlServers")
            servers.Columns.Add("Name", GetType(String))
            Using client As New TcpClient()
                Try
                    Dim result As IAsyncResult = client.BeginConnect(IPAddress.Loopback, 1433, Nothing, Nothing)
                    If result.AsyncWaitHandle.WaitOne(1000) Then
                        client.EndConnect(result)
                        servers.Rows.Add("localhost")
                    End If
                Catch ex As SocketException
                End Try
            End Using
            Return servers
        End Function

    End Class

End Namespace
