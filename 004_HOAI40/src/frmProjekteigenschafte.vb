''' <summary>
''' Project number and description of the open calculation, read by print, exports and the
''' toolbar tooltip.
''' </summary>
Public Class frmProjekteigenschafte

    Private Sub frmProjekteigenschafte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtProjektnummer.Text = MyHonorarberechnung.Projektnummer
        txtProjektbezeichnung.Text = MyHonorarberechnung.Projektbezeichnung
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If MyHonorarberechnung.Projektnummer <> txtProjektnummer.Text Or MyHonorarberechnung.Projektbezeichnung <> txtProjektbezeichnung.Text Then
            MyHonorarberechnung.Projektnummer = txtProjektnummer.Text
            MyHonorarberechnung.Projektbezeichnung = txtProjektbezeichnung.Text
            MyHonorarberechnung.DataChanged = True
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
