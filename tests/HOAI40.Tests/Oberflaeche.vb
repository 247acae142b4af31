Imports System.Collections.Concurrent
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Runs every step on one thread, the one that opened frmMain, as a program's single UI thread.
''' </summary>
Public Module Oberflaeche
    Private ReadOnly Auftraege As New BlockingCollection(Of Action)
    Private ReadOnly Faden As Thread = StarteFaden()

    Private Function StarteFaden() As Thread
        Dim t As New Thread(Sub()
                                For Each a In Auftraege.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs the step on the UI thread and lets the window handle its messages.</summary>
    Public Sub Ausfuehren(ByVal Schritt As Action)
        Dim fehler As Exception = Nothing
        Using fertig As New ManualResetEventSlim
            Auftraege.Add(Sub()
                              Try
                                  Schritt()
                                  Application.DoEvents()
                              Catch ex As Exception
                                  fehler = ex
                              End Try
                              fertig.Set()
                          End Sub)
            fertig.Wait()
        End Using
        If fehler IsNot Nothing Then Throw New Exception(fehler.Message, fehler)
    End Sub

    ''' <summary>The program's main window, opened once as the program opens it.</summary>
    Public ReadOnly Property Hauptfenster As frmMain
        Get
            Dim f As frmMain = Nothing
            Ausfuehren(Sub()
                           f = Global.HOAI40.My.MyProject.Forms.frmMain
                           If Not f.Visible Then f.Show()
                       End Sub)
            Return f
        End Get
    End Property
End Module
