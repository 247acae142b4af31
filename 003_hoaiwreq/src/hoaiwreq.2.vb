Imports System.IO
Imports System.Net

''' <summary>
''' Checks an update server, reads the available version and build, downloads update files and a
''' message text, and keeps the results in the public fields behind the properties below.
''' </summary>
Public Class hoaiwreq

    'Globalle Parameter der Update Klasse
   Public mVersionVerfuegbar As String
   Public mBuildVerfuegbar As String

   Public mCurrentMessage As String
   ''' <summary>
   ''' Downloaded update files are written into the application's own directory, under the same name
   ''' they have on the server.
   ''' </summary>
   Private sDestinationPath As String = My.Application.Info.DirectoryPath.ToString

   Public Property VersionVerfuegbar() As String
      Get
         Return mVersionVerfuegbar
      End Get
      Set(ByVal Value As String)
         mVersionVerfuegbar = Value
      End Set
   End Property
   Public Property BuildVerfuegbar() As String
      Get
         Return mBuildVerfuegbar
      End Get
      Set(ByVal Value As String)
         mBuildVerfuegbar = Value
      End Set
   End Property
   Public Property CurrentMessage() As String
      Get
         Return mCurrentMessage
      End Get
      Set(ByVal Value As String)
         mCurrentMessage = Value
      End Set
   End Property

   Private Const WebDomainMelraRo As String = "https://www.vendor.example"
   Private Const WebDomainHOAI As String = "https://www.vendor.example/versionen/hoai_honorarrechner40/version.txt"
   Private Const WebDomainHOAIAPP As String = "https://www.vendor.example/versionen/hoai_honorarrechner40/"
   Private Const WebDomainHOAIMessage As String = "https://www.vendor.example/versionen/hoai_honorarrechner40/message.txt"

   ''' <summary>
   ''' Returns True only if a request to the domain root gets a response; any exception, including
   ''' an error status raised by HttpWebRequest, gives False.
   ''' </summary>
   Public Function ConnectToMelraro() As Boolean
      Try
         Dim request As HttpWebRequest = WebRequest.Create(WebDomainMelraRo)
         Dim response As HttpWebResponse = request.GetResponse
         request.GetResponse()
         response.Close()
         Return True

      Catch ex As Exception
         Return False
      End Try
   End Function

   ''' <summary>
   ''' The version text must hold at least three dot-separated parts: "4.0.123" sets
   ''' VersionVerfuegbar to "4.0" and BuildVerfuegbar to "123". Fewer parts throw inside the Try and
   ''' give False. Call this before NewVersionAvailabel, which reads BuildVerfuegbar.
   ''' </summary>
   Public Function ConnectToHOAI() As Boolean

      Dim request As HttpWebRequest
      Dim response As HttpWebResponse = Nothing
      Dim sVerTxt As String
      Dim oServerClient As WebClient
      Dim VersionSplit() As String
      Try
         request = WebRequest.Create(WebDomainHOAI)
         response = request.GetResponse
         oServerClient = New WebClient
         request.GetResponse()
         sVerTxt = oServerClient.DownloadString(WebDomainHOAI)
         VersionSplit = sVerTxt.Split(".")
         VersionVerfuegbar = VersionSplit(0) & "." & VersionSplit(1)
         BuildVerfuegbar = VersionSplit(2)
         response.Close()
         Return True

      Catch ex As Exception
         Return False
      Finally
         If response IsNot Nothing Then response.Close()
      End Try
   End Function

   ''' <summary>
   ''' Compares the server build with the build number of the running assembly: server "123" against
   ''' local build 120 gives True, while an equal or lower server build gives False. If
   ''' BuildVerfuegbar is empty or not numeric, CDbl throws, the message box is shown and the
   ''' function returns the Boolean default, False.
   ''' </summary>
   Public Function NewVersionAvailabel() As Boolean
      Try
         If CDbl(BuildVerfuegbar) <= My.Application.Info.Version.Build Then
            Return False
         Else
            Return True
         End If
      Catch ex As Exception
         MsgBox("Fehler bei der Ermittlung der Programmversion", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, "Web-Update")
      End Try
   End Function

   'Läd das Update herunter
   Public Sub DownloadItem(ByVal sFileName As String)
      Dim buf(1024) As Byte
      Dim ReadIn As System.IO.BinaryReader = Nothing
      Dim WriteOut As System.IO.BinaryWriter = Nothing
      Dim VS As System.IO.FileStream = Nothing
      Dim response As HttpWebResponse = Nothing

      Dim bf As Integer

      ' FileMode.Create overwrites any existing file of the same name in the destination folder.
      Try
         Dim request As HttpWebRequest = WebRequest.Create(WebDomainHOAIAPP & sFileName)
         response = request.GetResponse

         VS = New System.IO.FileStream(sDestinationPath & "\" & sFileName, IO.FileMode.Create)
         ReadIn = New System.IO.BinaryReader(response.GetResponseStream)
         WriteOut = New System.IO.BinaryWriter(VS)

         ' Each block read is written straight out, and the loop ends when Read returns 0 at the
         ' end of the response stream.
         Do
            bf = ReadIn.Read(buf, 0, 1024)
            WriteOut.Write(buf, 0, bf)
         Loop While bf <> 0

         WriteOut.Close()
         ReadIn.Close()
         VS.Close()
      Catch ex As Exception
         MsgBox("Fehler beim herunterladen von Update-Dateien: " & sFileName)
         If VS IsNot Nothing Then VS.Close()
         File.Delete(sDestinationPath & "\" & sFileName)
         Throw
      Finally
         If WriteOut IsNot Nothing Then WriteOut.Close()
         If ReadIn IsNot Nothing Then ReadIn.Close()
         If VS IsNot Nothing Then VS.Close()
         If response IsNot Nothing Then response.Close()
      End Try

   End Sub

   'Läd die PopUp Message herunter
   Public Sub DownloadMessage()
      Dim request As HttpWebRequest
      Dim response As HttpWebResponse = Nothing
      Dim oServerClient As WebClient
      ' CurrentMessage is set only on success; on error it keeps its earlier value and a message
      ' box is shown instead.
      Try
         request = WebRequest.Create(WebDomainHOAIMessage)
         response = request.GetResponse
         oServerClient = New WebClient
         request.GetResponse()
         CurrentMessage = oServerClient.DownloadString(WebDomainHOAIMessage)
         response.Close()
      Catch ex As Exception
         MsgBox("Fehler bei der Update-Nachricht.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, "Web-Update")
      Finally
         If response IsNot Nothing Then response.Close()
      End Try
   End Sub

End Class
