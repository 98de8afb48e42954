Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text
Imports Newtonsoft.Json.Linq

''' <summary>
''' What the forms share: the platform address and REST calls, the activity log, the stored
''' user key's cipher, the diagnostics and the user's picture.
''' </summary>
Module CommonStuff

    ''' <summary>
    ''' Brand blue used as the background of the main buttons in Login and Map, with white text on
    ''' top.
    ''' </summary>
    Public GarmeLixBlue As Color = Color.FromArgb(92, 184, 225)
    ''' <summary>
    ''' Folder the activity log is saved to; the tests expect the saved file ActivityLogger.rtf to
    ''' land here.
    ''' </summary>
    Public LogOutput As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
    ''' <summary>
    ''' Base address of every platform call, read once from the app config when the module is first
    ''' used; it is a public field, so a test can point it elsewhere and restore it.
    ''' </summary>
    Public DefaultAPIUrl2 As String = ConfigurationManager.AppSettings("DefaultAPIUrl2")
    ''' <summary>
    ''' Registry key under the current user that holds the encrypted user key and the default org
    ''' and geofence ids.
    ''' </summary>
    Public Const GarmeLixRegistryKey As String = "HKEY_CURRENT_USER\Software\FendaTec, Inc.\GarmeLix - Desktop"

    ''' <summary>
    ''' Appends one timestamped line to the activity log's rich text box and colours just that line.
    ''' The line ends in a bare LF because the box stores a CR LF pair as one character, which would
    ''' shift the selection. For text "Saved" the line is 19 + 2 + 5 + 1 = 27 characters, so the
    ''' selection starts 27 before the new end. It writes through ActivityLogger's default instance,
    ''' so logging works before that window is shown.
    ''' </summary>
    Public Sub WriteToLogger(text As String, colour As Color)
        Dim line As String = Now.ToString("yyyy-MM-dd HH:mm:ss") & "  " & text & vbLf
        With ActivityLogger.rtcLogger
            ' Colouring text needs the control's window, as on Windows; made later, Mono's window
            ' would drop the colours of the lines already logged.
            Dim window As IntPtr = .Handle
            .AppendText(line)
            .Select(.TextLength - line.Length, line.Length)
            .SelectionColor = colour
        End With
    End Sub

    ''' <summary>
    ''' Any successful download from the platform address counts as online, and the body is ignored.
    ''' Only WebException gives False, so a missing address (Nothing) throws instead.
    ''' </summary>
    Public Function HaveInternetConnection() As Boolean
        Try
            Using client As New WebClient()
                client.DownloadString(DefaultAPIUrl2)
            End Using
            Return True
        Catch ex As WebException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Failures are not caught here: an HTTP error raises WebException and a body that is not JSON
    ''' raises a parse error, so callers wrap the call.
    ''' </summary>
    Public Function GetRESTData(url As String) As JToken
        Using client As New WebClient With {.Encoding = Encoding.UTF8}
            Return JToken.Parse(client.DownloadString(url))
        End Using
    End Function

    ''' <summary>
    ''' Posts the object serialized as JSON and parses the reply; like GetRESTData, it lets every
    ''' failure reach the caller.
    ''' </summary>
    Public Function PostRESTData(url As String, body As JObject) As JToken
        Using client As New WebClient With {.Encoding = Encoding.UTF8}
            client.Headers(HttpRequestHeader.ContentType) = "application/json"
            Return JToken.Parse(client.UploadString(url, body.ToString()))
        End Using
    End Function

    ''' <summary>
    ''' Builds the AES cipher for the stored user key. The password and salt are constants, so every
    ''' call derives the same key and IV, and Decrypt can undo Encrypt across runs. The two GetBytes
    ''' calls read on through one derived stream, so the IV is the 16 bytes after the 32 key bytes.
    ''' </summary>
    Private Function UserKeyCipher() As Aes
        Dim cipher As Aes = Aes.Create()
        Using keyBytes As New Rfc2898DeriveBytes("GarmeLix - Desktop", Encoding.UTF8.GetBytes("FendaTec, Inc."))
            cipher.Key = keyBytes.GetBytes(32)
            cipher.IV = keyBytes.GetBytes(16)
        End Using
        Return cipher
    End Function

    ''' <summary>
    ''' Uses AES with the default CBC mode and PKCS7 padding, then Base64. Nine UTF-8 bytes such as
    ''' "UK-7d41a2" pad to one 16-byte block, which Base64 writes as 24 characters.
    ''' </summary>
    Public Function Encrypt(text As String) As String
        Using cipher As Aes = UserKeyCipher(), encryptor As ICryptoTransform = cipher.CreateEncryptor()
            Dim plain As Byte() = Encoding.UTF8.GetBytes(text)
            Return Convert.ToBase64String(encryptor.TransformFinalBlock(plain, 0, plain.Length))
        End Using
    End Function

    ''' <summary>
    ''' Reverses Encrypt. Text that is not Base64 throws FormatException, and bytes not made by
    ''' Encrypt usually fail the padding check with a CryptographicException.
    ''' </summary>
    Public Function Decrypt(text As String) As String
        Using cipher As Aes = UserKeyCipher(), decryptor As ICryptoTransform = cipher.CreateDecryptor()
            Dim sealed As Byte() = Convert.FromBase64String(text)
            Return Encoding.UTF8.GetString(decryptor.TransformFinalBlock(sealed, 0, sealed.Length))
        End Using
    End Function

    ''' <summary>
    ''' Reads this computer's details into My.Settings and sends them, with the activity log, to
    ''' the platform, which answers with the address it saw the computer at.
    ''' </summary>
    Public Function SendDiagnostics() As Boolean
        Try
            ' First throws InvalidOperationException when no interface is up apart from loopback.
            ' The address lookup below throws the same when that interface has no IPv4 address;
            ' either way the catch logs the error and returns False.
            Dim nic As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces().First(Function(n) n.OperationalStatus = OperationalStatus.Up AndAlso n.NetworkInterfaceType <> NetworkInterfaceType.Loopback)
            My.Settings.OSName = My.Computer.Info.OSFullName
            My.Settings.OSVersion = My.Computer.Info.OSVersion
            My.Settings.ComputerName = My.Computer.Name
            My.Settings.HostName = Dns.GetHostName()
            My.Settings.LANIPAddress = nic.GetIPProperties().UnicastAddresses.First(Function(a) a.Address.AddressFamily = AddressFamily.InterNetwork).Address.ToString()
            My.Settings.MACAddress = nic.GetPhysicalAddress().ToString()
            My.Settings.SysType = If(Environment.Is64BitOperatingSystem, "x64-based PC", "x86-based PC")
            ' GetValue gives the "" default when the value is missing.
            My.Settings.Manufacturer = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\HARDWARE\DESCRIPTION\System\BIOS", "SystemManufacturer", "")
            My.Settings.Model = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\HARDWARE\DESCRIPTION\System\BIOS", "SystemProductName", "")

            ' The payload carries the whole log text plus eleven settings read by name; Lat and
            ' Lon are not sent.
            Dim diagnostics As New JObject From {{"Log", ActivityLogger.rtcLogger.Text}}
            For Each name As String In {"UserID", "DeviceID", "OSName", "OSVersion", "ComputerName", "HostName", "LANIPAddress", "MACAddress", "Manufacturer", "Model", "SysType"}
                diagnostics(name) = CStr(My.Settings(name))
            Next
            ' The settings above are already changed in memory. If this call throws, they stay
            ' changed but unsaved, and WANIPAddress keeps its old value.
            Dim answer As JToken = PostRESTData(DefaultAPIUrl2 & "/platform/" & My.Settings.UserID & "/diagnostics", diagnostics)
            My.Settings.WANIPAddress = CStr(answer("WANIPAddress"))
            My.Settings.Save()
            WriteToLogger("Diagnostics sent", Color.Black)
            Return True
        Catch ex As Exception
            WriteToLogger("SendDiagnostics Error: " & ex.Message, Main.GarmeLixRed)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns "" instead of throwing on any failure, which GetImageFromString turns into no
    ''' picture.
    ''' </summary>
    Public Function _DownloadFromAzureToBase64(url As String) As String
        Try
            Using client As New WebClient()
                Return Convert.ToBase64String(client.DownloadData(url))
            End Using
        Catch ex As Exception
            WriteToLogger("Image download Error: " & ex.Message, Main.GarmeLixRed)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' VB compares Nothing as equal to "", so both give Nothing. The MemoryStream is left open
    ''' because an image made by Image.FromStream needs its stream for as long as the image lives.
    ''' </summary>
    Public Function GetImageFromString(base64 As String) As Image
        If base64 = "" Then Return Nothing
        Return Image.FromStream(New MemoryStream(Convert.FromBase64String(base64)))
    End Function

End Module
