Imports System.Text
Imports System.Management
Imports System.ServiceProcess
Imports UTILITIES.talmetix.licencia
Imports UTILITIES.Tool
''' <summary>
''' Clase para obtener el numero de serie del disco duro
''' </summary>
Public Class HardDisk

    ' Metodo para obtener el numero de serie de la unidad C hay que hacer las pruebas pertinentes
    Private Declare Ansi Function GetVolumeInformation Lib "Kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As System.Text.StringBuilder, ByVal nVolumeNameSize As Int32, ByRef lpVolumeSerialNumber As Int32, ByRef lpMaximumComponentLength As Int32, ByRef lpFileSystemFlags As Int32, ByVal lpFileSystemNameBuffer As System.Text.StringBuilder, ByVal nFileSystemNameSize As Int32) As Boolean

    ''' <summary>
    ''' Funccion para obtener el Serial del Disco duro
    ''' </summary>
    Public Function SerialHD() As String

        Dim Serial As String = String.Empty

        Try
            ' recuperarSerialHD has no declared return type, so its result is an Object and is
            ' converted back to text here.
            Serial = CStr(recuperarSerialHD())
        Catch err As ManagementException


            'Intentar iniciar servicio WMI
            Dim services As New ServiceController()

            services.ServiceName = "Winmgmt"
            ' Only one retry follows starting the service; any exception from the second call
            ' reaches the caller.
            services.Start()


            Serial = CStr(recuperarSerialHD())
        End Try


        Return Serial

    End Function

    ''' <summary>
    ''' Serial del Disco Duro
    ''' </summary>
    Private Function HDSerial() As String

        Dim i As Int32
        Dim MaxComponentLen As Int32
        Dim FileSystemFlags As Int32
        Dim TmpCadena As New System.Text.StringBuilder(256)
        Dim FileSystemNameBuffer As New System.Text.StringBuilder(256)
        Dim Serial As String
        Dim slash As String = "\"

        ' The root path must end with a backslash, as in "C:\". The volume serial comes back
        ' through i.
        Dim mess = GetVolumeInformation(Environment.GetEnvironmentVariable("SystemDrive") & slash, TmpCadena, TmpCadena.Capacity, i, MaxComponentLen, FileSystemFlags, FileSystemNameBuffer, FileSystemNameBuffer.Capacity)

        ' The serial arrives as a signed Int32; -123456 becomes "123456".
        i = System.Math.Abs(i)
        Serial = i.ToString

        Return Serial
    End Function
    ''' <summary>
    ''' Serial del Disco Duro
    ''' </summary>
    Private Function recuperarSerialHD()

        Dim Serial As String

        Serial = HDSerial()


        Return Serial


    End Function

End Class
