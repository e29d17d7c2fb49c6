' Stand-in for SQL Server (Express), which can't be had here. It speaks the TDS 7.x protocol
' that System.Data.SqlClient uses and runs every statement on a MariaDB database (MySql.Data),
' after turning the T-SQL the program sends into MariaDB's. Every result comes from MariaDB.
Imports System.Configuration
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Sub Main(args As String())
        Dim listen As String = ConfigurationManager.AppSettings("listen")
        Dim port As Integer = CInt(ConfigurationManager.AppSettings("port"))
        Dim server As New TcpListener(IPAddress.Parse(listen), port)
        server.Start()
        Console.WriteLine("SQL Server stand-in listening on " & listen & ":" & port)
        Do
            Dim client As TcpClient = server.AcceptTcpClient()
            Dim t As New Thread(Sub()
                                    Try
                                        Using s As New TdsSession(client)
                                            s.Run()
                                        End Using
                                    Catch ex As Exception
                                        Console.Error.WriteLine("session ended: " & ex.Message)
                                    End Try
                                End Sub)
            t.IsBackground = True
            t.Start()
        Loop
    End Sub
End Module
