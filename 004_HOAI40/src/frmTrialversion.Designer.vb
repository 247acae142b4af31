<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrialversion
  Inherits System.Windows.Forms.Form

  'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Wird vom Windows Form-Designer benötigt.
  Private components As System.ComponentModel.IContainer

  'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
  'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
  'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.OK_Button = New System.Windows.Forms.Button()
    Me.Cancel_Button = New System.Windows.Forms.Button()
    Me.lblVersion = New System.Windows.Forms.Label()
    Me.txtTestzeitraum = New System.Windows.Forms.TextBox()
    Me.txtRegCodePart1 = New System.Windows.Forms.TextBox()
    Me.txtRegCodePart2 = New System.Windows.Forms.TextBox()
    Me.txtRegCodePart3 = New System.Windows.Forms.TextBox()
    Me.txtRegCodePart4 = New System.Windows.Forms.TextBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.TextBox6 = New System.Windows.Forms.TextBox()
    Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TableLayoutPanel1.ColumnCount = 2
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(152, 207)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 1
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'OK_Button
    '
    Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.OK_Button.Location = New System.Drawing.Point(3, 3)
    Me.OK_Button.Name = "OK_Button"
    Me.OK_Button.Size = New System.Drawing.Size(67, 23)
    Me.OK_Button.TabIndex = 5
    Me.OK_Button.Text = "OK"
    '
    'Cancel_Button
    '
    Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
    Me.Cancel_Button.Name = "Cancel_Button"
    Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
    Me.Cancel_Button.TabIndex = 6
    Me.Cancel_Button.Text = "Abbrechen"
    '
    'lblVersion
    '
    Me.lblVersion.AutoSize = True
    Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblVersion.Location = New System.Drawing.Point(8, 9)
    Me.lblVersion.Name = "lblVersion"
    Me.lblVersion.Size = New System.Drawing.Size(94, 24)
    Me.lblVersion.TabIndex = 99
    Me.lblVersion.Text = "lblVersion"
    '
    'txtTestzeitraum
    '
    Me.txtTestzeitraum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtTestzeitraum.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtTestzeitraum.Location = New System.Drawing.Point(12, 48)
    Me.txtTestzeitraum.Multiline = True
    Me.txtTestzeitraum.Name = "txtTestzeitraum"
    Me.txtTestzeitraum.ReadOnly = True
    Me.txtTestzeitraum.Size = New System.Drawing.Size(283, 34)
    Me.txtTestzeitraum.TabIndex = 3
    Me.txtTestzeitraum.TabStop = False
    Me.txtTestzeitraum.Text = "txtTestzeitraum"
    '
    'txtRegCodePart1
    '
    Me.txtRegCodePart1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.txtRegCodePart1.Location = New System.Drawing.Point(12, 118)
    Me.txtRegCodePart1.MaxLength = 5
    Me.txtRegCodePart1.Name = "txtRegCodePart1"
    Me.txtRegCodePart1.Size = New System.Drawing.Size(66, 20)
    Me.txtRegCodePart1.TabIndex = 1
    Me.txtRegCodePart1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtRegCodePart2
    '
    Me.txtRegCodePart2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.txtRegCodePart2.Location = New System.Drawing.Point(84, 118)
    Me.txtRegCodePart2.MaxLength = 5
    Me.txtRegCodePart2.Name = "txtRegCodePart2"
    Me.txtRegCodePart2.Size = New System.Drawing.Size(66, 20)
    Me.txtRegCodePart2.TabIndex = 2
    Me.txtRegCodePart2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtRegCodePart3
    '
    Me.txtRegCodePart3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.txtRegCodePart3.Location = New System.Drawing.Point(156, 118)
    Me.txtRegCodePart3.MaxLength = 5
    Me.txtRegCodePart3.Name = "txtRegCodePart3"
    Me.txtRegCodePart3.Size = New System.Drawing.Size(66, 20)
    Me.txtRegCodePart3.TabIndex = 3
    Me.txtRegCodePart3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtRegCodePart4
    '
    Me.txtRegCodePart4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.txtRegCodePart4.Location = New System.Drawing.Point(228, 118)
    Me.txtRegCodePart4.MaxLength = 5
    Me.txtRegCodePart4.Name = "txtRegCodePart4"
    Me.txtRegCodePart4.Size = New System.Drawing.Size(66, 20)
    Me.txtRegCodePart4.TabIndex = 4
    Me.txtRegCodePart4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(9, 93)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(101, 13)
    Me.Label2.TabIndex = 8
    Me.Label2.Text = "Registrierungscode:"
    '
    'TextBox6
    '
    Me.TextBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox6.Location = New System.Drawing.Point(12, 144)
    Me.TextBox6.Multiline = True
    Me.TextBox6.Name = "TextBox6"
    Me.TextBox6.ReadOnly = True
    Me.TextBox6.Size = New System.Drawing.Size(283, 42)
    Me.TextBox6.TabIndex = 9
    Me.TextBox6.TabStop = False
    Me.TextBox6.Text = "Sie erhalten Ihren persönlichen Registrierungscode nach Ihrer Bestellung unter:"
    '
    'LinkLabel1
    '
    Me.LinkLabel1.AutoSize = True
    Me.LinkLabel1.LinkColor = System.Drawing.SystemColors.ControlText
    Me.LinkLabel1.Location = New System.Drawing.Point(122, 157)
    Me.LinkLabel1.Name = "LinkLabel1"
    Me.LinkLabel1.Size = New System.Drawing.Size(100, 13)
    Me.LinkLabel1.TabIndex = 6
    Me.LinkLabel1.TabStop = True
    Me.LinkLabel1.Text = "www.melraro.de"
    '
    'frmTrialversion
    '
    Me.AcceptButton = Me.OK_Button
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.Cancel_Button
    Me.ClientSize = New System.Drawing.Size(310, 248)
    Me.Controls.Add(Me.LinkLabel1)
    Me.Controls.Add(Me.TextBox6)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.txtRegCodePart4)
    Me.Controls.Add(Me.txtRegCodePart3)
    Me.Controls.Add(Me.txtRegCodePart2)
    Me.Controls.Add(Me.txtRegCodePart1)
    Me.Controls.Add(Me.txtTestzeitraum)
    Me.Controls.Add(Me.lblVersion)
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmTrialversion"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Produktregistrierung"
    Me.TopMost = True
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents OK_Button As System.Windows.Forms.Button
  Friend WithEvents Cancel_Button As System.Windows.Forms.Button
  Friend WithEvents lblVersion As System.Windows.Forms.Label
  Friend WithEvents txtTestzeitraum As System.Windows.Forms.TextBox
  Friend WithEvents txtRegCodePart1 As System.Windows.Forms.TextBox
  Friend WithEvents txtRegCodePart2 As System.Windows.Forms.TextBox
  Friend WithEvents txtRegCodePart3 As System.Windows.Forms.TextBox
  Friend WithEvents txtRegCodePart4 As System.Windows.Forms.TextBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
  Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

End Class
