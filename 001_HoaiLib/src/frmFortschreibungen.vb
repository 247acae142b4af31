''' <summary>
''' Dialog for picking an update method (linear, RifT, AHO in two variants, HIV) that the
''' constructor configures from availability and "exceeded" flags. Each option is enabled or hidden
''' and gets a warning icon when its limit is exceeded, then one option is preselected from a
''' numeric code. OK and Cancel only set the dialog result and close. Once the form is on screen,
''' any visible warning icon opens a second modal dialog.
''' </summary>
Public Class frmFortschreibungen

    ''' <summary>
    ''' xFortschreibungGewaehlt maps 0 and 1 to linear and 2 to 5 to the other options; any other
    ''' value checks nothing here.
    ''' </summary>
    Public Sub New(ByVal xAllowAHO As Boolean, _
                   ByVal xFortschreibungGewaehlt As Int16, _
                   ByVal xAHOisIorH As Boolean, _
                   ByVal xAHO As Boolean, _
                   ByVal xRifT As Boolean, _
                   ByVal xHIV As Boolean, _
                   ByVal xAHOUeberschritten As Boolean, _
                   ByVal xRifTUeberschritten As Boolean, _
                   ByVal xHIVUeberschritten As Boolean)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        If xAllowAHO = False Then
            ' Only this block hides the AHO options. When AHO is allowed they stay visible, and
            ' whether they are enabled is decided in the next block.
            optAHOi.Visible = False
            optAHOh.Visible = False
            picExclamationAHOi.Visible = False
            picExclamationAHOh.Visible = False
        Else
            optAHOi.Visible = True
            optAHOh.Visible = True
            Select Case xAHOUeberschritten
                Case False
                    picExclamationAHOi.Visible = False
                    picExclamationAHOh.Visible = False
                Case True
                    picExclamationAHOi.Visible = True
                    picExclamationAHOh.Visible = True
            End Select
        End If

        ' This block overrides icon visibility from the block above, so AHO icons show only if
        ' xAllowAHO, xAHO and xAHOUeberschritten are all True. Example: allowed True, xAHO False,
        ' exceeded True means the first block shows the icons and this one hides them again.
        If xAHO = True Then
            ' xAHOisIorH: True offers the inhomogeneous AHO table, False the homogeneous one.
            optAHOi.Enabled = xAHOisIorH
            optAHOh.Enabled = Not xAHOisIorH
            If xAllowAHO = True Then
                Select Case xAHOUeberschritten
                    Case True
                        picExclamationAHOi.Visible = True
                        picExclamationAHOh.Visible = True
                    Case False
                        picExclamationAHOi.Visible = False
                        picExclamationAHOh.Visible = False
                End Select
            Else
                picExclamationAHOi.Visible = False
                picExclamationAHOh.Visible = False
            End If
        Else
            optAHOi.Enabled = False
            optAHOh.Enabled = False
            picExclamationAHOi.Visible = False
            picExclamationAHOh.Visible = False
        End If

        ' RifT and HIV follow one rule: the option is enabled only when available, and the icon
        ' shows only when available and exceeded.
        If xRifT = True Then
            optRIFT.Enabled = True
            Select Case xRifTUeberschritten
                Case True
                    picExclamationRifT.Visible = True
                Case False
                    picExclamationRifT.Visible = False
            End Select
        Else
            optRIFT.Enabled = False
            picExclamationRifT.Visible = False
        End If

        If xHIV = True Then
            optHIVKom.Enabled = True
            Select Case xHIVUeberschritten
                Case True
                    picExclamationHIV.Visible = True
                Case False
                    picExclamationHIV.Visible = False
            End Select
        Else
            optHIVKom.Enabled = False
            picExclamationHIV.Visible = False
        End If

        ' Anfangsstatus besetzen
        Select Case xFortschreibungGewaehlt
            ' 0 and 1 both select linear.
            Case 0
                optLinear.Checked = True
            Case 1 : optLinear.Checked = True
            Case 2 : optRIFT.Checked = True
            Case 3 : optAHOi.Checked = True
            Case 4 : optAHOh.Checked = True
            Case 5 : optHIVKom.Checked = True
        End Select

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' DialogResult is set before Close so the caller's ShowDialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmFortschreibungen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Checking only the AHOi icon covers both AHO icons, because the constructor always gives
        ' them the same visibility. Running on Shown lets this dialog appear before the notice.
        If picExclamationHIV.Visible = True Or picExclamationAHOi.Visible = True Or picExclamationRifT.Visible = True Then
            Dim frm As New frmFortschreibungUeberschritten
            frm.ShowDialog()
            ' A form shown with ShowDialog is not disposed on close, so it is disposed explicitly.
            frm.Dispose()
        End If
    End Sub

End Class
