Imports System.IO
Imports System.Net

''' <summary>
''' Checks for and fetches program updates from a fixed update server, with optional routing through
''' a proxy. The callers set the proxy properties first, because each network method reads them and
''' builds its own WebProxy with either the explicit user name and password or the default
''' credentials. The version check splits the remote version text into a version and a build number
''' and stores them in the properties. The build comparison then reads those stored values. Separate
''' methods download single update files into the application folder and read an announcement text
''' into CurrentMessage.
''' </summary>
Public Class HoaiWreq
    Private mVersionVerfuegbar As String
    Private mBuildVerfuegbar As String
    Private mCurrentMessage As String

    Private mUseProxy As Boolean
    Private mProxyIP As String
    ''' <summary>
    ''' Int16 is signed, so this field can only hold port numbers up to 32767.
    ''' </summary>
    Private mProxyPort As Int16
    Private mUseProxyRegistration As Boolean
    Private mProxyUserName As String
    Private mProxyPassword As String

    ''' <summary>
    ''' Downloaded update files are written into the folder the running application was started
    ''' from.
    ''' </summary>
    Private ReadOnly sDestinationPath As String = My.Application.Info.DirectoryPath.ToString()

    Private Const WebDomainMelraRo As String = "https://www.updates.example"
    Private Const WebDomainHOAI As String = "https://www.updates.example/versionen/hoai_honorarrechner50/version.txt"
    ''' <summary>
    ''' Update file names passed to DownloadItem are appended directly to this base address.
    ''' </summary>
    Private Const WebDomainHOAIAPP As String = "https://www.updates.example/versionen/hoai_honorarrechner50/"
    Private Const WebDomainHOAIMessage As String = "https://www.updates.example/versionen/hoai_honorarrechner50/message.txt"
    Private Const WebDomainRestAPI As String = "https://www.updates.example/api"

    Property VersionVerfuegbar As String
        Get
            Return mVersionVerfuegbar
        End Get
        Set(value As String)
            mVersionVerfuegbar = value
        End Set
    End Property

    Property BuildVerfuegbar As String
        Get
            Return mBuildVerfuegbar
        End Get
        Set(value As String)
            mBuildVerfuegbar = value
        End Set
    End Property

    Property CurrentMessage As String
        Get
            Return mCurrentMessage
        End Get
        Set(value As String)
            mCurrentMessage = value
        End Set
    End Property

    Property UseProxy As Boolean
        Get
            Return mUseProxy
        End Get
        Set(value As Boolean)
            mUseProxy = value
        End Set
    End Property

    Property ProxyIP As String
        Get
            Return mProxyIP
        End Get
        Set(value As String)
            mProxyIP = value
        End Set
    End Property

    Property ProxyPort As Int16
        Get
            Return mProxyPort
        End Get
        Set(value As Int16)
            mProxyPort = value
        End Set
    End Property

    Property UseProxyRegistration As Boolean
        Get
            Return mUseProxyRegistration
        End Get
        Set(value As Boolean)
            mUseProxyRegistration = value
        End Set
    End Property

    Property ProxyUserName As String
        Get
            Return mProxyUserName
        End Get
        Set(value As String)
            mProxyUserName = value
        End Set
    End Property

    Property ProxyPassword As String
        Get
            Return mProxyPassword
        End Get
        Set(value As String)
            mProxyPassword = value
        End Set
    End Property

    ''' <summary>
    ''' Sends a request to the base domain and reports reachability. Any exception, including the
    ''' WebException that HttpWebRequest raises for an error status, yields False.
    ''' </summary>
    Function ConnectToMelraro() As Boolean
        Try
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(WebDomainMelraRo), HttpWebRequest)
            ' The same proxy setup appears in every network method. Without UseProxy the request
            ' keeps its default proxy handling.
            If UseProxy Then
                ' setup proxy
                Dim Proxy As New WebProxy(ProxyIP, ProxyPort)
                If UseProxyRegistration Then
                    ' with authentification
                    Dim netCred As NetworkCredential = New NetworkCredential
                    netCred.UserName = ProxyUserName
                    netCred.Password = ProxyPassword
                    Proxy.Credentials = netCred
                Else
                    ' Without explicit registration, the proxy is answered with the default
                    ' credentials of the current user.
                    Proxy.UseDefaultCredentials = True
                End If
                ' Local addresses skip the proxy even when one is configured.
                Proxy.BypassProxyOnLocal = True
                request.Proxy = Proxy
            End If

            Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
            request.GetResponse()
            response.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the remote version file and stores its parts in VersionVerfuegbar and BuildVerfuegbar.
    ''' It returns True only if the request, the download and the split all succeed.
    ''' NewVersionAvailabel depends on the values it stores.
    ''' </summary>
    Public Function ConnectToHOAI() As Boolean
        Try
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(WebDomainHOAI), HttpWebRequest)
            Dim client As New WebClient

            If UseProxy Then
                ' setup proxy
                Dim Proxy As New WebProxy(ProxyIP, ProxyPort)

                If UseProxyRegistration Then
                    ' with authentifizierung
                    Dim netCred As NetworkCredential = New NetworkCredential

                    netCred.UserName = ProxyUserName
                    netCred.Password = ProxyPassword

                    Proxy.Credentials = netCred
                Else
                    Proxy.UseDefaultCredentials = True
                End If

                Proxy.BypassProxyOnLocal = True

                request.Proxy = Proxy
                ' WebClient issues its own request, so it needs the same proxy as the
                ' HttpWebRequest.
                client.Proxy = Proxy
            End If

            Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)

            Try
                request.GetResponse()

                ' For example, a version text of "5.1.42" splits into "5", "1" and "42". The
                ' version becomes "5.1" and the build becomes "42". With fewer than three parts
                ' the indexing throws and the method returns False. Any parts beyond the third are
                ' ignored.
                Dim strArray As String() = client.DownloadString(WebDomainHOAI).Split("."c)

                VersionVerfuegbar = strArray(0) & "." & strArray(1)
                BuildVerfuegbar = strArray(2)
            Finally
                ' This runs even when the parse fails, so the response and the client are released
                ' before the outer Catch returns False.
                response.Close()
                client.Dispose()
            End Try
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Expects BuildVerfuegbar to have been set by ConnectToHOAI. For example, a remote build of
    ''' "42" against a running build of 40 gives True, while a running build of 42 or higher gives
    ''' False.
    ''' </summary>
    Public Function NewVersionAvailabel() As Boolean
        Try
            If CDbl(BuildVerfuegbar) <= My.Application.Info.Version.Build Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ' After the message, the function ends without a Return, so the caller receives the
            ' Boolean default of False.
            MsgBox("Fehler bei der Ermittlung der Programmversion", vbExclamation, My.Resources.MsgText)
        End Try
    End Function

    ''' <summary>
    ''' Downloads one update file from the application base address and writes it under the same
    ''' name into the application folder. Failures are shown, the partial file is removed and the
    ''' exception is passed on to the caller.
    ''' </summary>
    Sub DownloadItem(sFileName As String)
        Try
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(WebDomainHOAIAPP & sFileName), HttpWebRequest)

            If UseProxy Then
                ' setup proxy
                Dim Proxy As New WebProxy(ProxyIP, ProxyPort)

                If UseProxyRegistration Then
                    ' with authentifizierung
                    Dim netCred As New NetworkCredential

                    netCred.UserName = ProxyUserName
                    netCred.Password = ProxyPassword

                    Proxy.Credentials = netCred
                Else
                    Proxy.UseDefaultCredentials = True
                End If

                Proxy.BypassProxyOnLocal = True

                request.Proxy = Proxy
            End If

            Dim buffer As Byte() = New Byte(1024) {}

            Using response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                ' FileMode.Create overwrites an existing file of the same name.
                Using fs As New FileStream(sDestinationPath & "\" & sFileName, FileMode.Create)
                    Dim reader As New BinaryReader(response.GetResponseStream())
                    Dim writer As New BinaryWriter(fs)

                    Dim bytesRead As Integer
                    ' Read returns 0 only at the end of the stream. The last pass therefore writes
                    ' zero bytes and then ends the loop.
                    Do
                        bytesRead = reader.Read(buffer, 0, 1024)
                        writer.Write(buffer, 0, bytesRead)
                    Loop While bytesRead <> 0

                    writer.Close()
                    reader.Close()
                    fs.Close()
                End Using
            End Using
        Catch ex As Exception
            MsgBox("Fehler beim herunterladen von Update-Dateien: " + sFileName, MsgBoxStyle.Critical, My.Resources.MsgText)
            ' Deleting the file keeps a half-written file from staying in the application folder.
            ' Throw then lets the caller stop the update.
            File.Delete(sDestinationPath & "\" & sFileName)
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' Loads the announcement text into CurrentMessage through the same proxy settings.
    ''' </summary>
    Public Sub DownloadMessage()
        Try
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(WebDomainHOAIMessage), HttpWebRequest)
            Dim client As New WebClient

            If UseProxy Then
                ' setup proxy
                Dim Proxy As New WebProxy(ProxyIP, ProxyPort)

                If UseProxyRegistration Then
                    ' with authentifizierung
                    Dim netCred As New NetworkCredential

                    netCred.UserName = ProxyUserName
                    netCred.Password = ProxyPassword

                    Proxy.Credentials = netCred
                Else
                    Proxy.UseDefaultCredentials = True
                End If

                Proxy.BypassProxyOnLocal = True

                request.Proxy = Proxy
                client.Proxy = Proxy
            End If

            Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)

            request.GetResponse()

            Try
                CurrentMessage = client.DownloadString(WebDomainHOAIMessage)
            Finally
                response.Close()
                client.Dispose()
            End Try
        Catch ex As Exception
            ' On any failure CurrentMessage keeps its earlier value and no exception reaches the
            ' caller.
            MsgBox("Fehler bei der Update-Nachricht.", vbExclamation, My.Resources.MsgText)
        End Try
    End Sub

End Class
