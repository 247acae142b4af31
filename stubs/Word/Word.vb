' Stand-in for Microsoft Word (Microsoft.Office.Interop.Word): there is no Word and no COM here.
' It has only the members that HoaiLib's ExportToWord calls. It keeps the text written into each
' document and, when the application is made visible, writes it to a plain text file and prints
' that file's path.
Imports System
Imports System.Collections.Generic
Imports System.IO

Namespace Microsoft.Office.Interop.Word

    Public Class Application
        Public ReadOnly Property Documents As New Documents
        Private mVisible As Boolean

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If value Then
                    Dim datei As String = Path.Combine(Path.GetTempPath(), "Word-" & DateTime.Now.ToString("yyyyMMdd-HHmmss-fffffff") & ".txt")
                    Using w As New StreamWriter(datei)
                        For Each dokument In Documents.Liste
                            w.Write(dokument.Content.Text)
                        Next
                    End Using
                    Console.WriteLine("Word-Stand-in: " & datei)
                End If
            End Set
        End Property
    End Class

    Public Class Documents
        Friend ReadOnly Liste As New List(Of Document)

        Public Function Add() As Document
            Dim dokument As New Document
            Liste.Add(dokument)
            Return dokument
        End Function
    End Class

    Public Class Document
        Public ReadOnly Property Content As New Range
    End Class

    Public Class Range
        Public Property Text As String = ""
    End Class

End Namespace
