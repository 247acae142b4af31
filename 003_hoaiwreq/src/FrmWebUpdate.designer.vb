<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWebUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmWebUpdate))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblDatumGeprueft = New System.Windows.Forms.Label()
        Me.lblBuildV = New System.Windows.Forms.Label()
        Me.lblBuildI = New System.Windows.Forms.Label()
        Me.lblVersionV = New System.Windows.Forms.Label()
        Me.lblVersionI = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.pcbUpdateDownloaden = New System.Windows.Forms.PictureBox()
        Me.pcbVersionPruefen = New System.Windows.Forms.PictureBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pcbInternetverbindung = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pcbUpdateDownloaden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbVersionPruefen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbInternetverbindung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lblDatumGeprueft)
        Me.GroupBox2.Controls.Add(Me.lblBuildV)
        Me.GroupBox2.Controls.Add(Me.lblBuildI)
        Me.GroupBox2.Controls.Add(Me.lblVersionV)
        Me.GroupBox2.Controls.Add(Me.lblVersionI)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 137)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(367, 125)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Versionsprüfung"
        '
        'lblDatumGeprueft
        '
        Me.lblDatumGeprueft.AutoSize = True
        Me.lblDatumGeprueft.Location = New System.Drawing.Point(140, 100)
        Me.lblDatumGeprueft.Name = "lblDatumGeprueft"
        Me.lblDatumGeprueft.Size = New System.Drawing.Size(89, 13)
        Me.lblDatumGeprueft.TabIndex = 29
        Me.lblDatumGeprueft.Text = "lblDatumGeprueft"
        '
        'lblBuildV
        '
        Me.lblBuildV.AutoSize = True
        Me.lblBuildV.Location = New System.Drawing.Point(251, 70)
        Me.lblBuildV.Name = "lblBuildV"
        Me.lblBuildV.Size = New System.Drawing.Size(47, 13)
        Me.lblBuildV.TabIndex = 28
        Me.lblBuildV.Text = "lblBuildV"
        '
        'lblBuildI
        '
        Me.lblBuildI.AutoSize = True
        Me.lblBuildI.Location = New System.Drawing.Point(140, 70)
        Me.lblBuildI.Name = "lblBuildI"
        Me.lblBuildI.Size = New System.Drawing.Size(43, 13)
        Me.lblBuildI.TabIndex = 27
        Me.lblBuildI.Text = "lblBuildI"
        '
        'lblVersionV
        '
        Me.lblVersionV.AutoSize = True
        Me.lblVersionV.Location = New System.Drawing.Point(251, 50)
        Me.lblVersionV.Name = "lblVersionV"
        Me.lblVersionV.Size = New System.Drawing.Size(59, 13)
        Me.lblVersionV.TabIndex = 26
        Me.lblVersionV.Text = "lblVersionV"
        '
        'lblVersionI
        '
        Me.lblVersionI.AutoSize = True
        Me.lblVersionI.Location = New System.Drawing.Point(140, 50)
        Me.lblVersionI.Name = "lblVersionI"
        Me.lblVersionI.Size = New System.Drawing.Size(55, 13)
        Me.lblVersionI.TabIndex = 25
        Me.lblVersionI.Text = "lblVersionI"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(251, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Aktuelle Version:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Build"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(140, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Installierte Version:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Letzte Überprüfung"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Version"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ProgressBar3)
        Me.GroupBox1.Controls.Add(Me.ProgressBar2)
        Me.GroupBox1.Controls.Add(Me.pcbUpdateDownloaden)
        Me.GroupBox1.Controls.Add(Me.pcbVersionPruefen)
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.pcbInternetverbindung)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(367, 115)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Web-Update"
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(185, 75)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(167, 15)
        Me.ProgressBar3.TabIndex = 25
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(185, 53)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(167, 15)
        Me.ProgressBar2.TabIndex = 24
        '
        'pcbUpdateDownloaden
        '
        Me.pcbUpdateDownloaden.Image = My.Resources.Resources.Compile
        Me.pcbUpdateDownloaden.Location = New System.Drawing.Point(150, 75)
        Me.pcbUpdateDownloaden.Name = "pcbUpdateDownloaden"
        Me.pcbUpdateDownloaden.Size = New System.Drawing.Size(16, 16)
        Me.pcbUpdateDownloaden.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pcbUpdateDownloaden.TabIndex = 23
        Me.pcbUpdateDownloaden.TabStop = False
        '
        'pcbVersionPruefen
        '
        Me.pcbVersionPruefen.Image = My.Resources.Resources.Compile
        Me.pcbVersionPruefen.Location = New System.Drawing.Point(150, 52)
        Me.pcbVersionPruefen.Name = "pcbVersionPruefen"
        Me.pcbVersionPruefen.Size = New System.Drawing.Size(16, 16)
        Me.pcbVersionPruefen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pcbVersionPruefen.TabIndex = 22
        Me.pcbVersionPruefen.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(185, 30)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(167, 15)
        Me.ProgressBar1.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Update Downloaden"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Version prüfen"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Internetverbindung"
        '
        'pcbInternetverbindung
        '
        Me.pcbInternetverbindung.Image = My.Resources.Resources.Compile
        Me.pcbInternetverbindung.Location = New System.Drawing.Point(150, 30)
        Me.pcbInternetverbindung.Name = "pcbInternetverbindung"
        Me.pcbInternetverbindung.Size = New System.Drawing.Size(16, 16)
        Me.pcbInternetverbindung.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pcbInternetverbindung.TabIndex = 17
        Me.pcbInternetverbindung.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.txtMessage)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 268)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(367, 141)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Message-Chanel"
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(6, 19)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(355, 116)
        Me.txtMessage.TabIndex = 0
        Me.txtMessage.TabStop = False
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(301, 425)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(78, 23)
        Me.OK_Button.TabIndex = 22
        Me.OK_Button.Text = "OK"
        '
        'FrmWebUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(391, 460)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmWebUpdate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Web-Update"
        Me.TopMost = True
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pcbUpdateDownloaden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbVersionPruefen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbInternetverbindung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDatumGeprueft As System.Windows.Forms.Label
    Friend WithEvents lblBuildV As System.Windows.Forms.Label
    Friend WithEvents lblBuildI As System.Windows.Forms.Label
    Friend WithEvents lblVersionV As System.Windows.Forms.Label
    Friend WithEvents lblVersionI As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents pcbUpdateDownloaden As System.Windows.Forms.PictureBox
    Friend WithEvents pcbVersionPruefen As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pcbInternetverbindung As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button

End Class
