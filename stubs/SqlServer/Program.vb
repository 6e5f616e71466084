' Stands in for SQL Server for the user editor: serves one database on a loopback port to the
' SQL login it was started with, and can write the settings files the editor reads.
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.Serialization
Imports System.Threading

Public Module Program

    ''' <summary>SqlServer PORT LOGIN PASSWORD DATABASE DATAFILE SCHEMAFILE [--settings DIR]; port 0 takes a free one.</summary>
    Public Function Main(args As String()) As Integer
        If args.Length <> 6 AndAlso Not (args.Length = 8 AndAlso args(6) = "--settings") Then
            Console.Error.WriteLine("usage: SqlServer PORT LOGIN PASSWORD DATABASE DATAFILE SCHEMAFILE [--settings DIR]")
            Return 2
        End If
        Dim listener = Start(CInt(args(0)), args(1), args(2), args(3), args(4), args(5))
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        If args.Length = 8 Then WriteSettings(args(7), port, args(1), args(2), args(3))
        Console.WriteLine("listening on 127.0.0.1," & port)
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

    ''' <summary>Opens the data file and serves it on 127.0.0.1 until the listener is stopped.</summary>
    Public Function Start(port As Integer, login As String, password As String, database As String, dataFile As String, schemaFile As String) As TcpListener
        Dim engine As New SqlEngine(dataFile, schemaFile)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim accept As New Thread(
            Sub()
                Try
                    Do
                        Dim session As New TdsSession(listener.AcceptTcpClient(), engine, login, password, database)
                        Dim worker As New Thread(AddressOf session.Run) With {.IsBackground = True}
                        worker.Start()
                    Loop
                Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
                End Try
            End Sub) With {.IsBackground = True}
        accept.Start()
        Return listener
    End Function

    ''' <summary>Writes the files Form1.loadSettings reads, each encrypted with the editor's own RndCrypt and key.</summary>
    Public Sub WriteSettings(folder As String, port As Integer, login As String, password As String, database As String)
        ' RndCrypt uses nothing of the form, so no window is made for it.
        Dim form = CType(FormatterServices.GetUninitializedObject(GetType(ProCal_User_Editor.Form1)), ProCal_User_Editor.Form1)
        File.WriteAllText(Path.Combine(folder, "SQL2023.dat"), "")
        For Each entry In {("SQLServer.dat", "127.0.0.1," & port, "SQLServerAddress"), ("SQLUser.dat", login, "SQLUserName"),
                           ("SQLPass.dat", password, "SQLPass"), ("SQLDB.dat", database, "SQLDBName")}
            File.WriteAllText(Path.Combine(folder, entry.Item1), form.RndCrypt(entry.Item2, entry.Item3))
        Next
    End Sub
End Module
