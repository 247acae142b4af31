''' <summary>
''' Shows trial information and takes a registration code in four text boxes, working through the
''' shared Standard.MyProtection object. Load fills the boxes with the stored code and locks them
''' when the program is already registered, or clears and unlocks them otherwise. Every text change
''' runs enableOK, which joins the parts into ActivationKey and enables OK only when
''' RegistrationValid accepts that key. OK then calls Register, while Cancel and closing the form
''' reset the entered state.
''' </summary>
Public Class frmTrialversion

  Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
    MyBase.OnLoad(e)
    If Not Standard.IsAdmin() AndAlso Environment.OSVersion.Platform = PlatformID.Win32NT Then AddShield(OK_Button)
    ' The base OnLoad raises Load first, so this call sees the fields that frmTrialversion_Load
    ' has just filled.
    enableOK()
  End Sub

  Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
    Try
      ' The form closes after this whether Register succeeded or threw; a failure only shows a
      ' warning box.
      Standard.MyProtection.Register()
    Catch ex As Exception
      MsgBox("Fehler bei der Registrierung", MsgBoxStyle.Exclamation, "HOAI-Honorarrechner")
    End Try
    Me.Close()
  End Sub

  Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
    ' Drops a key that enableOK stored but the user never submitted, so an unregistered state
    ' keeps no half-entered key.
    If (Not Standard.MyProtection.IsRegistered) Then
      Standard.MyProtection.ActivationKey = ""
    End If
    Me.DialogResult = DialogResult.Cancel
    Me.Close()
    txtRegCodePart1.Text = ""
    txtRegCodePart2.Text = ""
    txtRegCodePart3.Text = ""
    txtRegCodePart4.Text = ""

  End Sub

  Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
    Try
      System.Diagnostics.Process.Start("http://www.melraro.de")
    Catch ex As Exception
      MessageBox.Show("Fehler beim öffnen der Website")
    End Try
  End Sub

  Private Sub frmTrialversion_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    txtRegCodePart1.Text = ""
    txtRegCodePart2.Text = ""
    txtRegCodePart3.Text = ""
    txtRegCodePart4.Text = ""
  End Sub

  Private Sub frmTrialversion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    lblVersion.Text = Standard.MyProtection.TrialInfoTitel

    txtTestzeitraum.Text = Standard.MyProtection.TrialInfo

    If (Standard.MyProtection.IsRegistered) Then
      txtRegCodePart1.ReadOnly = True
      txtRegCodePart2.ReadOnly = True
      txtRegCodePart3.ReadOnly = True
      txtRegCodePart4.ReadOnly = True
      txtRegCodePart1.Text = Standard.MyProtection.RegCodePart1
      txtRegCodePart2.Text = Standard.MyProtection.RegCodePart2
      txtRegCodePart3.Text = Standard.MyProtection.RegCodePart3
      txtRegCodePart4.Text = Standard.MyProtection.RegCodePart4
    Else
      txtRegCodePart1.ReadOnly = False
      txtRegCodePart2.ReadOnly = False
      txtRegCodePart3.ReadOnly = False
      txtRegCodePart4.ReadOnly = False
      txtRegCodePart1.Text = ""
      txtRegCodePart2.Text = ""
      txtRegCodePart3.Text = ""
      txtRegCodePart4.Text = ""
    End If
  End Sub

  Private Sub txtRegCodePart1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRegCodePart1.TextChanged
    ' Reaching five characters moves focus to the next part; parts 2 and 3 do the same, and part 4
    ' moves to OK.
    If Len(txtRegCodePart1.Text) = 5 Then
      txtRegCodePart2.Focus()
    End If
    enableOK()
  End Sub

  Private Sub txtRegCodePart2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRegCodePart2.TextChanged
    If Len(txtRegCodePart2.Text) = 5 Then
      txtRegCodePart3.Focus()
    End If
    enableOK()
  End Sub

  Private Sub txtRegCodePart3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRegCodePart3.TextChanged
    If Len(txtRegCodePart3.Text) = 5 Then
      txtRegCodePart4.Focus()
    End If
    enableOK()
  End Sub

  Private Sub txtRegCodePart4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRegCodePart4.TextChanged
    If Len(txtRegCodePart4.Text) = 5 Then
      OK_Button.Focus()
    End If
    enableOK()
  End Sub

  Public Sub enableOK()
    ' When registered, the fields are read-only and OK stays disabled, so ActivationKey is left
    ' untouched here.
    If (Standard.MyProtection.IsRegistered) Then
      OK_Button.Enabled = False
      Exit Sub
    End If
    ' Only the total length is checked, so 5+5+5+5 and 6+4+5+5 both reach 20; RegistrationValid
    ' then decides whether the joined key is accepted.
    If (Len(txtRegCodePart1.Text) + Len(txtRegCodePart2.Text) + Len(txtRegCodePart3.Text) + Len(txtRegCodePart4.Text)) = 20 Then
      Standard.MyProtection.ActivationKey = txtRegCodePart1.Text & txtRegCodePart2.Text & txtRegCodePart3.Text & txtRegCodePart4.Text
      If Standard.MyProtection.RegistrationValid Then

        OK_Button.Enabled = True
      Else
        ' An invalid or incomplete entry resets ActivationKey, so after this method it holds
        ' either a key that passed RegistrationValid or an empty string.
        OK_Button.Enabled = False
        Standard.MyProtection.ActivationKey = ""
      End If
    Else
      OK_Button.Enabled = False
      Standard.MyProtection.ActivationKey = ""
    End If
  End Sub

  Private Shared Sub AddShield(ByVal button As System.Windows.Forms.Button)
    ' System flat style hands drawing to the native button control, so the message sent next to
    ' its handle can change its appearance.
    button.FlatStyle = System.Windows.Forms.FlatStyle.System
    Standard.Win32.SendMessage(button.Handle, &H160CUI, 0UI, 1UI)
  End Sub
End Class
