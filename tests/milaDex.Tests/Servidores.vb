Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Test helper: starts a stand-in of stubs/ on 127.0.0.1 unless something listens on its port, and
''' waits for the port.
''' </summary>
Public Module Servidores
    Public Function escucha(puerto As Integer) As Boolean
        Try
            Using c As New TcpClient("127.0.0.1", puerto)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function

    Public Function puertoLibre() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        puertoLibre = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>
    ''' Runs `python3 stubs/guion argumentos` (stubs/ found above the test folder), its output in
    ''' miladex-stubs.log under the temporary folder; Nothing when the port already listens.
    ''' </summary>
    Public Function arrancar(guion As String, puerto As Integer, ParamArray argumentos() As String) As Process
        If escucha(puerto) Then Return Nothing
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(dir, "stubs", guion))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Dim orden As String = String.Join(" ", {Path.Combine(dir, "stubs", guion)}.Concat(argumentos).Select(Function(a) """" & a & """"))
        Dim p As Process = Process.Start(New ProcessStartInfo("/bin/sh", $"-c 'exec /usr/bin/python3 {orden} </dev/null >>""{Path.GetTempPath()}miladex-stubs.log"" 2>&1'") With {.UseShellExecute = False})
        For i As Integer = 1 To 50
            If escucha(puerto) Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Return p
    End Function
End Module
