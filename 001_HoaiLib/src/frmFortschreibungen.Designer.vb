<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFortschreibungen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.optRIFT = New System.Windows.Forms.RadioButton()
        Me.optHIVKom = New System.Windows.Forms.RadioButton()
        Me.optAHOi = New System.Windows.Forms.RadioButton()
        Me.optAHOh = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.optLinear = New System.Windows.Forms.RadioButton()
        Me.picExclamationRifT = New System.Windows.Forms.PictureBox()
        Me.picExclamationHIV = New System.Windows.Forms.PictureBox()
        Me.picExclamationAHOi = New System.Windows.Forms.PictureBox()
        Me.picExclamationAHOh = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExclamationRifT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExclamationHIV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExclamationAHOi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExclamationAHOh, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(191, 206)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Abbrechen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(55, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Der höchste Tafelwert ist überschritten!"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(55, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(171, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Sie haben folgende Möglichkeiten:"
        '
        'optRIFT
        '
        Me.optRIFT.AutoSize = True
        Me.optRIFT.Checked = True
        Me.optRIFT.Location = New System.Drawing.Point(60, 65)
        Me.optRIFT.Name = "optRIFT"
        Me.optRIFT.Size = New System.Drawing.Size(131, 17)
        Me.optRIFT.TabIndex = 4
        Me.optRIFT.TabStop = True
        Me.optRIFT.Text = "RifT-Tafeln anwenden"
        Me.optRIFT.UseVisualStyleBackColor = True
        '
        'optHIVKom
        '
        Me.optHIVKom.AutoSize = True
        Me.optHIVKom.Location = New System.Drawing.Point(60, 85)
        Me.optHIVKom.Name = "optHIVKom"
        Me.optHIVKom.Size = New System.Drawing.Size(153, 17)
        Me.optHIVKom.TabIndex = 5
        Me.optHIVKom.Text = "HIV-Kom Tafeln anwenden"
        Me.optHIVKom.UseVisualStyleBackColor = True
        '
        'optAHOi
        '
        Me.optAHOi.AutoSize = True
        Me.optAHOi.Location = New System.Drawing.Point(60, 110)
        Me.optAHOi.Name = "optAHOi"
        Me.optAHOi.Size = New System.Drawing.Size(252, 17)
        Me.optAHOi.TabIndex = 6
        Me.optAHOi.Text = "AHO-Tafeln anwenden - inhomogene Bauwerke"
        Me.optAHOi.UseVisualStyleBackColor = True
        '
        'optAHOh
        '
        Me.optAHOh.AutoSize = True
        Me.optAHOh.Location = New System.Drawing.Point(60, 130)
        Me.optAHOh.Name = "optAHOh"
        Me.optAHOh.Size = New System.Drawing.Size(244, 17)
        Me.optAHOh.TabIndex = 7
        Me.optAHOh.Text = "AHO-Tafeln anwenden - homogene Bauwerke"
        Me.optAHOh.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(55, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(216, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Klicken Sie auf 'Abbrechen' um den höhsten"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(55, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Tafelwert zu verwenden."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Warning
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'optLinear
        '
        Me.optLinear.AutoSize = True
        Me.optLinear.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optLinear.Location = New System.Drawing.Point(60, 45)
        Me.optLinear.Name = "optLinear"
        Me.optLinear.Size = New System.Drawing.Size(120, 17)
        Me.optLinear.TabIndex = 3
        Me.optLinear.Text = "lineare Extrapolation"
        Me.optLinear.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.optLinear.UseVisualStyleBackColor = True
        '
        'picExclamationRifT
        '
        Me.picExclamationRifT.Image = My.Resources.Resources.exclamation
        Me.picExclamationRifT.Location = New System.Drawing.Point(191, 66)
        Me.picExclamationRifT.Name = "picExclamationRifT"
        Me.picExclamationRifT.Size = New System.Drawing.Size(16, 16)
        Me.picExclamationRifT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picExclamationRifT.TabIndex = 11
        Me.picExclamationRifT.TabStop = False
        '
        'picExclamationHIV
        '
        Me.picExclamationHIV.Image = My.Resources.Resources.exclamation
        Me.picExclamationHIV.Location = New System.Drawing.Point(210, 86)
        Me.picExclamationHIV.Name = "picExclamationHIV"
        Me.picExclamationHIV.Size = New System.Drawing.Size(16, 16)
        Me.picExclamationHIV.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picExclamationHIV.TabIndex = 12
        Me.picExclamationHIV.TabStop = False
        '
        'picExclamationAHOi
        '
        Me.picExclamationAHOi.Image = My.Resources.Resources.exclamation
        Me.picExclamationAHOi.Location = New System.Drawing.Point(310, 111)
        Me.picExclamationAHOi.Name = "picExclamationAHOi"
        Me.picExclamationAHOi.Size = New System.Drawing.Size(16, 16)
        Me.picExclamationAHOi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picExclamationAHOi.TabIndex = 13
        Me.picExclamationAHOi.TabStop = False
        '
        'picExclamationAHOh
        '
        Me.picExclamationAHOh.Image = My.Resources.Resources.exclamation
        Me.picExclamationAHOh.Location = New System.Drawing.Point(310, 131)
        Me.picExclamationAHOh.Name = "picExclamationAHOh"
        Me.picExclamationAHOh.Size = New System.Drawing.Size(16, 16)
        Me.picExclamationAHOh.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picExclamationAHOh.TabIndex = 14
        Me.picExclamationAHOh.TabStop = False
        '
        'frmFortschreibungen
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(349, 247)
        Me.Controls.Add(Me.picExclamationAHOh)
        Me.Controls.Add(Me.picExclamationAHOi)
        Me.Controls.Add(Me.picExclamationHIV)
        Me.Controls.Add(Me.picExclamationRifT)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.optAHOh)
        Me.Controls.Add(Me.optAHOi)
        Me.Controls.Add(Me.optHIVKom)
        Me.Controls.Add(Me.optRIFT)
        Me.Controls.Add(Me.optLinear)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFortschreibungen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "HOAI-Honorarrechner"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExclamationRifT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExclamationHIV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExclamationAHOi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExclamationAHOh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents optLinear As System.Windows.Forms.RadioButton
    Friend WithEvents optRIFT As System.Windows.Forms.RadioButton
    Friend WithEvents optHIVKom As System.Windows.Forms.RadioButton
    Friend WithEvents optAHOi As System.Windows.Forms.RadioButton
    Friend WithEvents optAHOh As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picExclamationRifT As System.Windows.Forms.PictureBox
    Friend WithEvents picExclamationHIV As System.Windows.Forms.PictureBox
    Friend WithEvents picExclamationAHOi As System.Windows.Forms.PictureBox
    Friend WithEvents picExclamationAHOh As System.Windows.Forms.PictureBox

End Class
