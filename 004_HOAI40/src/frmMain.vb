Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Menu"

#Region "Honorarformular > Variante"

    Private Sub mnu2013_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu2013.Click
        Dim IndexMerk As Short = MyHonorarberechnung.AusgabeGewaehlt, TafelMerk As Short = MyHonorartafel.Tafelindex
        Dim SubMerk As Boolean = MyHonorartafel.LeistungsbildSub
        If MyHonorarberechnung.AusgabeGewaehlt = 8 Then Exit Sub
        'Honorartafeln neu Laden
        MyHonorarberechnung.Honorartafeln.Clear()
        MyHonorarberechnung.Load_2013()
        MyHonorarberechnung.AusgabeGewaehlt = 8
        cbxParargraph.Items.Clear()
        For Each tf In MyHonorarberechnung.Honorartafeln
            cbxParargraph.Items.Add(tf.Paragraph)
        Next
        'Menuauswahl setzen und Ausgabe an HOAI anpassen (Umkehrung der Zuordnung in mnu2009 und mnu2002)
        Select Case IndexMerk
            Case 4, 5, 6
                Select Case TafelMerk
                    Case 1
                        cbxParargraph.SelectedIndex = 7
                    Case 2
                        cbxParargraph.SelectedIndex = 8
                    Case 3
                        MsgBox("Wertermittlungen sind in der HOAI 2013 nicht mehr enthalten. Bitte wählen Sie eine andere Honorartafel", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 7
                    Case 4
                        cbxParargraph.SelectedIndex = 0
                    Case 5
                        cbxParargraph.SelectedIndex = 1
                    Case 6
                        cbxParargraph.SelectedIndex = If(SubMerk, 5, 2)
                    Case 7
                        cbxParargraph.SelectedIndex = 3
                    Case 8
                        cbxParargraph.SelectedIndex = 4
                    Case 9
                        cbxParargraph.SelectedIndex = 13
                    Case 10
                        cbxParargraph.SelectedIndex = 6
                    Case 11 To 14
                        cbxParargraph.SelectedIndex = TafelMerk - 2
                    Case 15 To 18
                        cbxParargraph.SelectedIndex = TafelMerk - 1
                    Case 19
                        cbxParargraph.SelectedIndex = If(SubMerk, 19, 18)
                    Case Else
                        MsgBox("Fehler in mnu2013 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
            Case 7
                Select Case TafelMerk
                    Case 1, 2, 4, 5
                        cbxParargraph.SelectedIndex = TafelMerk - 1
                    Case 3
                        cbxParargraph.SelectedIndex = If(SubMerk, 5, 2)
                    Case 6 To 17
                        cbxParargraph.SelectedIndex = TafelMerk
                    Case 18
                        cbxParargraph.SelectedIndex = If(SubMerk, 19, 18)
                    Case Else
                        MsgBox("Fehler in mnu2013 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
        End Select
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnu2009_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu2009.Click
        Dim IndexMerk As Short = MyHonorarberechnung.AusgabeGewaehlt, TafelMerk As Short = MyHonorartafel.Tafelindex
        If MyHonorarberechnung.AusgabeGewaehlt = 7 Then Exit Sub
        'Honorartafeln neu Laden
        MyHonorarberechnung.Honorartafeln.Clear()
        MyHonorarberechnung.Load_2009()
        MyHonorarberechnung.AusgabeGewaehlt = 7
        cbxParargraph.Items.Clear()
        For Each tf In MyHonorarberechnung.Honorartafeln
            cbxParargraph.Items.Add(tf.Paragraph)
        Next
        'Menuauswahl setzen und Ausgabe an HOAI anpassen
        Select Case IndexMerk
            Case 4, 5, 6
                Select Case TafelMerk
                    Case 1
                        cbxParargraph.SelectedIndex = 6
                    Case 2
                        cbxParargraph.SelectedIndex = 7
                    Case 3
                        MsgBox("Wertermittlungen sind in der HOAI 2013 nicht mehr enthalten. Bitte wählen Sie eine andere Honorartafel", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 6
                    Case 4
                        cbxParargraph.SelectedIndex = 0
                    Case 5
                        cbxParargraph.SelectedIndex = 1
                    Case 6
                        cbxParargraph.SelectedIndex = 2
                    Case 7
                        cbxParargraph.SelectedIndex = 3
                    Case 8
                        cbxParargraph.SelectedIndex = 4
                    Case 9
                        cbxParargraph.SelectedIndex = 12
                    Case 10
                        cbxParargraph.SelectedIndex = 5
                    Case 11
                        cbxParargraph.SelectedIndex = 8
                    Case 12
                        cbxParargraph.SelectedIndex = 9
                    Case 13
                        cbxParargraph.SelectedIndex = 10
                    Case 14
                        cbxParargraph.SelectedIndex = 11
                    Case 15
                        cbxParargraph.SelectedIndex = 13
                    Case 16
                        cbxParargraph.SelectedIndex = 14
                    Case 17
                        cbxParargraph.SelectedIndex = 15
                    Case 18
                        cbxParargraph.SelectedIndex = 16
                    Case 19
                        cbxParargraph.SelectedIndex = 17
                    Case Else
                        MsgBox("Fehler in mnu2009 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
            Case 7
            Case 8
                Select Case TafelMerk
                    Case 1
                        cbxParargraph.SelectedIndex = 0
                    Case 2
                        cbxParargraph.SelectedIndex = 1
                    Case 3
                        cbxParargraph.SelectedIndex = 2
                    Case 4
                        cbxParargraph.SelectedIndex = 3
                    Case 5
                        cbxParargraph.SelectedIndex = 4
                    Case 6
                        cbxParargraph.SelectedIndex = 2
                        optLeistungsbildSub2.Checked = True
                    Case 7
                        cbxParargraph.SelectedIndex = 5
                    Case 8
                        cbxParargraph.SelectedIndex = 6
                    Case 9
                        cbxParargraph.SelectedIndex = 7
                    Case 10
                        cbxParargraph.SelectedIndex = 8
                    Case 11
                        cbxParargraph.SelectedIndex = 9
                    Case 12
                        cbxParargraph.SelectedIndex = 10
                    Case 13
                        cbxParargraph.SelectedIndex = 11
                    Case 14
                        cbxParargraph.SelectedIndex = 12
                    Case 15
                        cbxParargraph.SelectedIndex = 13
                    Case 16
                        cbxParargraph.SelectedIndex = 14
                    Case 17
                        cbxParargraph.SelectedIndex = 15
                    Case 18
                        cbxParargraph.SelectedIndex = 16
                    Case 19
                        cbxParargraph.SelectedIndex = 17
                        optLeistungsbildSub1.Checked = True
                    Case 20
                        cbxParargraph.SelectedIndex = 17
                        optLeistungsbildSub2.Checked = True
                    Case Else
                        MsgBox("Fehler in mnu2009 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                        cbxParargraph.SelectedIndex = 1
                End Select
        End Select
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnu2002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu2002.Click
        Dim IndexMerk As Short = MyHonorarberechnung.AusgabeGewaehlt, TafelMerk As Short = MyHonorartafel.Tafelindex
        If MyHonorarberechnung.AusgabeGewaehlt = 6 Then Exit Sub
        'Honorartafeln neu Laden
        MyHonorarberechnung.Honorartafeln.Clear()
        MyHonorarberechnung.Load_2002()
        MyHonorarberechnung.AusgabeGewaehlt = 6
        cbxParargraph.Items.Clear()
        For Each tf In MyHonorarberechnung.Honorartafeln
            cbxParargraph.Items.Add(tf.Paragraph)
        Next
        'Menuauswahl setzen und Form anpassen
        Select Case IndexMerk
        Case 4, 5
        Case 6
        Case 7
            Select Case TafelMerk
            Case 1
                cbxParargraph.SelectedIndex = 3
            Case 2
                cbxParargraph.SelectedIndex = 4
            Case 3
                cbxParargraph.SelectedIndex = 5
            Case 4
                cbxParargraph.SelectedIndex = 6
            Case 5
                cbxParargraph.SelectedIndex = 7
            Case 6
                cbxParargraph.SelectedIndex = 9
            Case 7
                cbxParargraph.SelectedIndex = 0
            Case 8
                cbxParargraph.SelectedIndex = 1
            Case 9
                cbxParargraph.SelectedIndex = 10
            Case 10
                cbxParargraph.SelectedIndex = 11
            Case 11
                cbxParargraph.SelectedIndex = 12
            Case 12
                cbxParargraph.SelectedIndex = 13
            Case 13
                cbxParargraph.SelectedIndex = 8
            Case 14
                cbxParargraph.SelectedIndex = 14
            Case 15
                cbxParargraph.SelectedIndex = 15
            Case 16
                cbxParargraph.SelectedIndex = 16
            Case 17
                cbxParargraph.SelectedIndex = 17
            Case 18
                cbxParargraph.SelectedIndex = 18
            Case Else
                MsgBox("Fehler in mnu2002 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                cbxParargraph.SelectedIndex = 1
            End Select
        Case 8
            Select Case TafelMerk
            Case 1
                cbxParargraph.SelectedIndex = 3
            Case 2
                cbxParargraph.SelectedIndex = 4
            Case 3
                cbxParargraph.SelectedIndex = 5
            Case 4
                cbxParargraph.SelectedIndex = 6
            Case 5
                cbxParargraph.SelectedIndex = 7
            Case 6
                cbxParargraph.SelectedIndex = 5
                optLeistungsbildSub2.Checked = True
            Case 7
                cbxParargraph.SelectedIndex = 9
            Case 8
                cbxParargraph.SelectedIndex = 0
            Case 9
                cbxParargraph.SelectedIndex = 1
            Case 10
                cbxParargraph.SelectedIndex = 10
            Case 11
                cbxParargraph.SelectedIndex = 11
            Case 12
                cbxParargraph.SelectedIndex = 12
            Case 13
                cbxParargraph.SelectedIndex = 13
            Case 14
                cbxParargraph.SelectedIndex = 8
            Case 15
                cbxParargraph.SelectedIndex = 14
            Case 16
                cbxParargraph.SelectedIndex = 15
            Case 17
                cbxParargraph.SelectedIndex = 16
            Case 18
                cbxParargraph.SelectedIndex = 17
            Case 19
                cbxParargraph.SelectedIndex = 18
                optLeistungsbildSub1.Checked = True
            Case 20
                cbxParargraph.SelectedIndex = 18
                optLeistungsbildSub2.Checked = True
            Case Else
                MsgBox("Fehler in mnu2002 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                cbxParargraph.SelectedIndex = 1
            End Select
        End Select
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnu1996_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu1996.Click
        Dim IndexMerk As Short = MyHonorarberechnung.AusgabeGewaehlt, TafelMerk As Short = MyHonorartafel.Tafelindex
        If MyHonorarberechnung.AusgabeGewaehlt = 5 Then Exit Sub
        'Honorartafeln neu Laden
        MyHonorarberechnung.Honorartafeln.Clear()
        MyHonorarberechnung.Load_2002()
        MyHonorarberechnung.AusgabeGewaehlt = 5
        cbxParargraph.Items.Clear()
        For Each tf In MyHonorarberechnung.Honorartafeln
            cbxParargraph.Items.Add(tf.Paragraph)
        Next
        'Menuauswahl setzen und Form anpassen
        Select Case IndexMerk
        Case 4, 6
        Case 5
        Case 7
            Select Case TafelMerk
            Case 1
                cbxParargraph.SelectedIndex = 3
            Case 2
                cbxParargraph.SelectedIndex = 4
            Case 3
                cbxParargraph.SelectedIndex = 5
            Case 4
                cbxParargraph.SelectedIndex = 6
            Case 5
                cbxParargraph.SelectedIndex = 7
            Case 6
                cbxParargraph.SelectedIndex = 9
            Case 7
                cbxParargraph.SelectedIndex = 0
            Case 8
                cbxParargraph.SelectedIndex = 1
            Case 9
                cbxParargraph.SelectedIndex = 10
            Case 10
                cbxParargraph.SelectedIndex = 11
            Case 11
                cbxParargraph.SelectedIndex = 12
            Case 12
                cbxParargraph.SelectedIndex = 13
            Case 13
                cbxParargraph.SelectedIndex = 8
            Case 14
                cbxParargraph.SelectedIndex = 14
            Case 15
                cbxParargraph.SelectedIndex = 15
            Case 16
                cbxParargraph.SelectedIndex = 16
            Case 17
                cbxParargraph.SelectedIndex = 17
            Case 18
                cbxParargraph.SelectedIndex = 18
            Case Else
                MsgBox("Fehler in mnu1996 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                cbxParargraph.SelectedIndex = 1
            End Select
        Case 8
            Select Case TafelMerk
            Case 1
                cbxParargraph.SelectedIndex = 3
            Case 2
                cbxParargraph.SelectedIndex = 4
            Case 3
                cbxParargraph.SelectedIndex = 5
            Case 4
                cbxParargraph.SelectedIndex = 6
            Case 5
                cbxParargraph.SelectedIndex = 7
            Case 6
                cbxParargraph.SelectedIndex = 6
                optLeistungsbildSub2.Checked = True
            Case 7
                cbxParargraph.SelectedIndex = 9
            Case 8
                cbxParargraph.SelectedIndex = 0
            Case 9
                cbxParargraph.SelectedIndex = 1
            Case 10
                cbxParargraph.SelectedIndex = 10
            Case 11
                cbxParargraph.SelectedIndex = 11
            Case 12
                cbxParargraph.SelectedIndex = 12
            Case 13
                cbxParargraph.SelectedIndex = 13
            Case 14
                cbxParargraph.SelectedIndex = 8
            Case 15
                cbxParargraph.SelectedIndex = 14
            Case 16
                cbxParargraph.SelectedIndex = 15
            Case 17
                cbxParargraph.SelectedIndex = 16
            Case 18
                cbxParargraph.SelectedIndex = 17
            Case 19
                cbxParargraph.SelectedIndex = 18
                optLeistungsbildSub1.Checked = True
            Case 20
                cbxParargraph.SelectedIndex = 18
                optLeistungsbildSub2.Checked = True
            Case Else
                MsgBox("Fehler in mnu1996 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                cbxParargraph.SelectedIndex = 1
            End Select
        End Select
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnu1991_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu1991.Click
        Dim IndexMerk As Short = MyHonorarberechnung.AusgabeGewaehlt, TafelMerk As Short = MyHonorartafel.Tafelindex
        If MyHonorarberechnung.AusgabeGewaehlt = 4 Then Exit Sub
        MyHonorarberechnung.Honorartafeln.Clear()
        MyHonorarberechnung.Load_2002()
        MyHonorarberechnung.AusgabeGewaehlt = 4
        cbxParargraph.Items.Clear()
        For Each tf In MyHonorarberechnung.Honorartafeln
            cbxParargraph.Items.Add(tf.Paragraph)
        Next
        Select Case IndexMerk
        Case 4
        Case 5, 6
        Case 7
            Select Case TafelMerk
            Case 1
                cbxParargraph.SelectedIndex = 3
            Case 2
                cbxParargraph.SelectedIndex = 4
            Case 3
                cbxParargraph.SelectedIndex = 5
            Case 4
                cbxParargraph.SelectedIndex = 6
            Case 5
                cbxParargraph.SelectedIndex = 7
            Case 6
                cbxParargraph.SelectedIndex = 9
            Case 7
                cbxParargraph.SelectedIndex = 0
            Case 8
                cbxParargraph.SelectedIndex = 1
            Case 9
                cbxParargraph.SelectedIndex = 10
            Case 10
                cbxParargraph.SelectedIndex = 11
            Case 11
                cbxParargraph.SelectedIndex = 12
            Case 12
                cbxParargraph.SelectedIndex = 13
            Case 13
                cbxParargraph.SelectedIndex = 8
            Case 14
                cbxParargraph.SelectedIndex = 14
            Case 15
                cbxParargraph.SelectedIndex = 15
            Case 16
                cbxParargraph.SelectedIndex = 16
            Case 17
                cbxParargraph.SelectedIndex = 17
            Case 18
                cbxParargraph.SelectedIndex = 18
            Case Else
                MsgBox("Fehler in mnu1991 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                cbxParargraph.SelectedIndex = 1
            End Select
        Case 8
            Select Case TafelMerk
            Case 1
                cbxParargraph.SelectedIndex = 3
            Case 2
                cbxParargraph.SelectedIndex = 4
            Case 3
                cbxParargraph.SelectedIndex = 5
            Case 4
                cbxParargraph.SelectedIndex = 6
            Case 5
                cbxParargraph.SelectedIndex = 7
            Case 6
                cbxParargraph.SelectedIndex = 6
                optLeistungsbildSub2.Checked = True
            Case 7
                cbxParargraph.SelectedIndex = 9
            Case 8
                cbxParargraph.SelectedIndex = 0
            Case 9
                cbxParargraph.SelectedIndex = 1
            Case 10
                cbxParargraph.SelectedIndex = 10
            Case 11
                cbxParargraph.SelectedIndex = 11
            Case 12
                cbxParargraph.SelectedIndex = 12
            Case 13
                cbxParargraph.SelectedIndex = 13
            Case 14
                cbxParargraph.SelectedIndex = 8
            Case 15
                cbxParargraph.SelectedIndex = 14
            Case 16
                cbxParargraph.SelectedIndex = 15
            Case 17
                cbxParargraph.SelectedIndex = 16
            Case 18
                cbxParargraph.SelectedIndex = 17
            Case 19
                cbxParargraph.SelectedIndex = 18
                optLeistungsbildSub1.Checked = True
            Case 20
                cbxParargraph.SelectedIndex = 18
                optLeistungsbildSub2.Checked = True
            Case Else
                MsgBox("Fehler in mnu1991 beim Wechseln der HOAI-Ausgabe", MsgBoxStyle.Information, "HOAI-Honorarrechner")
                cbxParargraph.SelectedIndex = 1
            End Select
        End Select
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnu1988_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu1988.Click

    End Sub

    Private Sub mnu1985_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu1985.Click

    End Sub

    Private Sub mnu1977_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu1977.Click

    End Sub

    Private Sub mnu1971_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu1971.Click

    End Sub

#End Region

#Region "Fortschreibung"

    Private Sub mnuLineareExtrapolation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLineareExtrapolation.Click
        MyHonorartafel.FortschreibungGewaehlt = 1
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnuRifT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRifT.Click
        MyHonorartafel.FortschreibungGewaehlt = 2
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnuHIV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHIV.Click
        MyHonorartafel.FortschreibungGewaehlt = 5
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnuAHOi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAHOi.Click
        MyHonorartafel.FortschreibungGewaehlt = 3
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnuAHOh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAHOh.Click
        MyHonorartafel.FortschreibungGewaehlt = 4
        MyRechnerForm.ReDraw(False)
    End Sub

#End Region

#Region "Ansicht"

    Private Sub mnuEnhance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnhance.Click
        mnuORtsb_Nachkommastellen_enhance()
    End Sub

    Private Sub mnuReduce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReduce.Click
        mnuORtsb_Nachkommastellen_reduce()
    End Sub

    Private Sub mnuWebUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWebUpdate.Click
        mnuORtsb_WebUpdate()
    End Sub

#End Region

#Region "Extra"

    Private Sub mnuOptionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionen.Click
        frmOptions.ShowDialog()
        MyRechnerForm.ReDraw(False)
    End Sub

#End Region

#Region "Hilfe"

    Private Sub mnuHilfe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHilfe.Click
        Try
            Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "files\copyright.html")
        Catch ex As Exception
            MsgBox("Fehler beim anzeigen der Hilfedatei")
        End Try
    End Sub

    Private Sub mnuRegistrieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegistrieren.Click
        frmTrialversion.ShowDialog()
    End Sub

    Private Sub mnuHOAI2013_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHOAI2013.Click
        Try
            Help.ShowHelp(Me, HelpProvider2.HelpNamespace)
        Catch ex As Exception
            MsgBox("Fehler beim anzeigen der HOAI")
        End Try
    End Sub

    Private Sub mnuHOAI2009_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHOAI2009.Click
        Try
            Help.ShowHelp(Me, HelpProvider3.HelpNamespace)
        Catch ex As Exception
            MsgBox("Fehler beim anzeigen der HOAI")
        End Try
    End Sub

    Private Sub mnuHOAI2002_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHOAI2002.Click
        Try
            Help.ShowHelp(Me, HelpProvider4.HelpNamespace)
        Catch ex As Exception
            MsgBox("Fehler beim anzeigen der HOAI")
        End Try
    End Sub

    Private Sub mnuInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInfo.Click
        frmAbout.ShowDialog()
    End Sub

#End Region

#End Region

#Region "Datei und Ansicht"

    Private Sub mnuSpeichernUnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpeichernUnter.Click
        MyHonorarberechnung.SaveToFile(True)
        MyRechnerForm.ReDraw(False)
    End Sub

    Private Sub mnuLastFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLastFile_01.Click, mnuLastFile_02.Click, mnuLastFile_03.Click, mnuLastFile_04.Click, mnuLastFile_05.Click
        ' mnuLastFile_01 shows RecentFiles(0) … mnuLastFile_05 shows RecentFiles(4).
        Dim Eintrag As Integer = Array.IndexOf({mnuLastFile_01, mnuLastFile_02, mnuLastFile_03, mnuLastFile_04, mnuLastFile_05}, sender)
        mnuORtsb_Open(True, MyHonorarberechnung.RecentFiles(Eintrag).MRU_FileLocation)
    End Sub

    Private Sub mnuBeenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBeenden.Click
        Me.Close()
    End Sub

    Private Sub KompaktToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KompaktToolStripMenuItem.Click
        MyRechnerForm.AusblendenGesamt()
    End Sub

    Private Sub ErweitertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErweitertToolStripMenuItem.Click
        MyRechnerForm.EinblendenGesamt()
    End Sub

#End Region

#Region "Toolstrip"

    Private Sub tsbNeu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNeu.Click, mnuNeu.Click
        mnuORtsb_New()
    End Sub

    Private Sub tsbOeffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOeffnen.Click, mnuOeffnen.Click
        mnuORtsb_Open(False, "")
    End Sub

    Private Sub tsbSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSpeichern.Click, mnuSpeichern.Click
        mnuORtsb_Save()
    End Sub

    Private Sub tsbDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDrucken.Click, mnuDrucken.Click
        mnuORtsb_Drucken()
    End Sub

    Private Sub tsbEnhance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEnhance.Click
        mnuORtsb_Nachkommastellen_enhance()
    End Sub

    Private Sub tsbReduce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbReduce.Click
        mnuORtsb_Nachkommastellen_reduce()
    End Sub

    Private Sub tsbWebUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbWebUpdate.Click
        mnuORtsb_WebUpdate()
    End Sub

    Private Sub tsbBarometer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBarometer.Click, BarometerToolStripMenuItem.Click
        mnuORtsb_Barometer()
    End Sub

    Private Sub tsbInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbInfo.Click
        Me.SuspendLayout()
        frmAbout.ShowDialog()
        Me.ResumeLayout()
    End Sub

    Private Sub tsbExportToWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportToWord.Click, mnuExportWord.Click
        mnuORtsb_ExportToWord()
    End Sub

    Private Sub tsbExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportToExcel.Click, mnuExportExcel.Click
        mnuORtsb_ExportToExcel()
    End Sub

    Private Sub tsbProjekteigenschaften_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbProjekteigenschaften.Click, mnuProjekteigenschaften.Click
        mnuORtsb_Projekteigenschaften()
    End Sub

#End Region

End Class
