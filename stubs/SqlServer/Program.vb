' Stand-in for SQL Server: a console program that listens on 127.0.0.1 and serves TDS clients from SQLite files.
' Usage: SqlServer.exe PORT DATADIR MASTERNAME [SCHEMADIR]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Public Module Program
    Public Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: SqlServer.exe PORT DATADIR MASTERNAME [SCHEMADIR]")
            Return 2
        End If
        Store.DataDir = Path.GetFullPath(args(1))
        Directory.CreateDirectory(Store.DataDir)
        Store.MasterName = args(2)
        Store.SchemaDir = If(args.Length > 3, args(3), FindSchema())
        Store.Log("SQL Server stand-in: port " & args(0) & ", data " & Store.DataDir & ", schema " & Store.SchemaDir)
        Store.Open()
        SyncLock Store.Lck
            Try
                Store.EnsureDb(Store.MasterName)
                Dim names As New List(Of String)
                For Each f In Directory.GetFiles(Store.DataDir, "*.db")
                    names.Add(Path.GetFileNameWithoutExtension(f))
                Next
                If Store.Cols(Store.MasterName, "SIRKET") IsNot Nothing Then
                    Using c = Store.Cn.CreateCommand()
                        c.CommandText = "SELECT SIRDBNAME FROM " & Store.Q(Store.MasterName) & ".SIRKET"
                        Using r = c.ExecuteReader()
                            While r.Read()
                                If Not r.IsDBNull(0) Then names.Add(Convert.ToString(r.GetValue(0)).Trim())
                            End While
                        End Using
                    End Using
                End If
                For Each n In names
                    If n <> "" AndAlso Not Store.Known(n) Then Store.EnsureDb(n)
                Next
            Catch ex As Exception
                Store.Log("startup: " & ex.Message)
            End Try
        End SyncLock
        ' Only clients on the loopback address can connect, while SQL Server can listen on other
        ' network interfaces.
        Dim l As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        l.Start()
        Store.Log("listening")
        Do
            Dim c = l.AcceptTcpClient()
            c.NoDelay = True
            Dim t As New Threading.Thread(Sub() Tds.Serve(c)) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>Walks up from the program's folder to the folder holding src/Database.</summary>
    Function FindSchema() As String
        Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While d IsNot Nothing
            Dim p = Path.Combine(d.FullName, "src", "Database")
            If Directory.Exists(p) Then Return p
            d = d.Parent
        End While
        Return Nothing
    End Function
End Module
