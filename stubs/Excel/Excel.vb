' Stand-in for Microsoft Excel (Microsoft.Office.Interop.Excel): there is no Excel and no COM
' here. It has only the members that HoaiLib's ExportToExcel calls. It keeps every cell that is
' written and, when the application is made visible, writes the sheet to a plain text file (one
' line a cell: address, value or formula, number format) and prints that file's path.
Imports System
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignLeft = -4131
        xlHAlignRight = -4152
    End Enum

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks
        Public Property DisplayAlerts As Boolean = True
        Private mVisible As Boolean

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If value Then
                    Dim datei As String = Path.Combine(Path.GetTempPath(), "Excel-" & DateTime.Now.ToString("yyyyMMdd-HHmmss-fffffff") & ".txt")
                    Using w As New StreamWriter(datei)
                        For Each buch In Workbooks.Liste
                            For Each blatt In buch.Worksheets.Liste
                                For Each z In blatt.Zellen.Values.Where(Function(r) r.Value IsNot Nothing).OrderBy(Function(r) r.Zeile).ThenBy(Function(r) r.Spalte)
                                    w.WriteLine(z.Adresse & vbTab & Convert.ToString(z.Value) & If(z.NumberFormat Is Nothing, "", vbTab & z.NumberFormat))
                                Next
                            Next
                        Next
                    End Using
                    Console.WriteLine("Excel-Stand-in: " & datei)
                End If
            End Set
        End Property

        ' Closes every workbook unsaved, as Excel does with DisplayAlerts off.
        Public Sub Quit()
            Workbooks.Liste.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly Liste As New List(Of Workbook)

        Public Function Add() As Workbook
            Dim buch As New Workbook
            Liste.Add(buch)
            Return buch
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New Sheets
    End Class

    Public Class Sheets
        Friend ReadOnly Liste As New List(Of Worksheet) From {New Worksheet}

        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                Return Liste(Convert.ToInt32(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Zellen As New Dictionary(Of String, Range)

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 0, 0)
            End Get
        End Property

        ''' <summary>Columns("A:B"): the range of those columns.</summary>
        Public ReadOnly Property Columns(ByVal Spalten As Object) As Range
            Get
                Return New Range(Me, 0, 0)
            End Get
        End Property

        Friend Function Zelle(ByVal Zeile As Integer, ByVal Spalte As Integer) As Range
            Dim r As New Range(Me, Zeile, Spalte)
            If Not Zellen.ContainsKey(r.Adresse) Then Zellen.Add(r.Adresse, r)
            Return Zellen(r.Adresse)
        End Function
    End Class

    Public Class Range
        Private ReadOnly mBlatt As Worksheet
        Friend ReadOnly Zeile As Integer
        Friend ReadOnly Spalte As Integer

        Public Property Value As Object
        Public Property NumberFormat As Object
        Public Property HorizontalAlignment As Object
        Public Property ColumnWidth As Object
        Public ReadOnly Property Font As New Font

        Friend Sub New(ByVal Blatt As Worksheet, ByVal kZeile As Integer, ByVal kSpalte As Integer)
            mBlatt = Blatt
            Zeile = kZeile
            Spalte = kSpalte
        End Sub

        Friend ReadOnly Property Adresse As String
            Get
                Dim s As String = ""
                Dim n As Integer = Spalte
                Do While n > 0
                    s = Chr(65 + (n - 1) Mod 26) & s
                    n = (n - 1) \ 26
                Loop
                Return s & Zeile
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Range
            Get
                Return mBlatt.Zelle(Convert.ToInt32(RowIndex), Convert.ToInt32(ColumnIndex))
            End Get
        End Property
    End Class

    Public Class Font
        Public Property Name As Object
        Public Property Bold As Object
        Public Property Italic As Object
        Public Property Size As Object
    End Class

End Namespace
