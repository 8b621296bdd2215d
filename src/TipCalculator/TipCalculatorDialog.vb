' Lets the user choose or type a tip for a bill and hands the resulting total and tip back to the
' caller. The caller sets _billAmount before the form loads. Load shows the bill and precomputes
' preset tips. Preset clicks and leaving the tip box all go through UpdateTips, which rebuilds the
' total and decides whether OK or No is enabled. OK, No and the AppState.IsSorted path in Load
' fill _finalTotal and _finalTip before closing with OK, while Cancel closes without touching
' them.
Imports Localization
Imports Session
Imports Utilities

Namespace TipCalculator
Public Class TipCalculatorDialog

    ''' <summary>
    ''' Must be assigned before the form loads, because Load derives the labels and every preset tip
    ''' from it.
    ''' </summary>
    Public _billAmount As Decimal = 0.0
    ''' <summary>
    ''' Read by the caller after an OK result; on Cancel these keep whatever value they already had.
    ''' </summary>
    Public _finalTotal As Decimal = 0.0
    Public _finalTip As Decimal = 0.0
    ''' <summary>
    ''' Preset tips computed once in Load, e.g. a 40.00 bill gives 2, 4, 6, 8 and 10 for the five
    ''' fields.
    ''' </summary>
    Dim btn5p As Double
    Dim btn10p As Double
    Dim btn15p As Double
    Dim btn20p As Double
    Dim btn25p As Double

    Private Sub buttonOK_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles buttonOK.Click
        ' A non-numeric total is reset to the formatted bill, and the dialog stays open.
        If IsNumeric(lblTotal.Text) = False Then
            lblTotal.Text = Format(_billAmount, ResourceStrings.GetString(4934))
        Else
            ' Converts the label text implicitly to Decimal, relying on UpdateTips having written
            ' numeric text.
            _finalTotal = lblTotal.Text
            _finalTip = TipAmount.Text
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub TipCalculatorDialog_Load( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles MyBase.Load
        lblamtdue.Text = Format(_billAmount, ResourceStrings.GetString(4934))
        lblTotal.Text = Format(_billAmount, ResourceStrings.GetString(4934))
        ' The presets use Double arithmetic on the Decimal bill and are rounded only when
        ' formatted into the tip box.
        btn5p = CDbl(_billAmount) * 0.05
        btn10p = CDbl(_billAmount) * 0.1
        btn15p = CDbl(_billAmount) * 0.15
        btn20p = CDbl(_billAmount) * 0.2
        btn25p = CDbl(_billAmount) * 0.25
        Panel1.Focus()
        ' With AppState.IsSorted set, the dialog closes during Load, reporting the bill as the
        ' total and a zero tip without waiting for input.
        If AppState.IsSorted Then
            UpdateTips()
            _finalTotal = _billAmount
            _finalTip = 0
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub TipAmount_KeyPress( ByVal sender As Object,  ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TipAmount.KeyPress
        ' Setting Handled to the helper's result suppresses the key whenever the helper returns
        ' True.
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, False)
    End Sub

    Private Sub UpdateTips()
        ' Non-numeric tip text is replaced with a formatted zero, so the conversions below do not
        ' fail.
        If IsNumeric(TipAmount.Text) = False Then
            TipAmount.Text = Format(CDec(0.0), ResourceStrings.GetString(4934))
        End If
        ' Total is bill plus tip, e.g. 40.00 plus 6.00 shows 46.00.
        lblTotal.Text = Format(_billAmount + CDec(ResourceStrings.GetString(444) & TipAmount.Text), ResourceStrings.GetString(4934))
        TipAmount.Text = Format(CDec(TipAmount.Text), ResourceStrings.GetString(4934))
        ' A positive tip enables only OK and a zero tip only No; a negative tip disables both.
        buttonOK.Enabled = CDec(ResourceStrings.GetString(444) & TipAmount.Text) > 0
        ButtonNo.Enabled = CDec(ResourceStrings.GetString(444) & TipAmount.Text) = 0
    End Sub
    Private Sub Panel2_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs)
        TipAmount.Text = Format(btn10p, ResourceStrings.GetString(4934))
        UpdateTips()
    End Sub
    Private Sub Label6_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs)
        TipAmount.Text = Format(btn15p, ResourceStrings.GetString(4934))
        UpdateTips()
    End Sub
    Private Sub Label7_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs)
        TipAmount.Text = Format(btn20p, ResourceStrings.GetString(4934))
        UpdateTips()
    End Sub
    Private Sub Label8_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs)
        TipAmount.Text = Format(btn25p, ResourceStrings.GetString(4934))
        UpdateTips()
    End Sub
    Private Sub Label5_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles Label5.Click, Panel1.Click
        TipAmount.Text = ResourceStrings.GetString(4934)
        UpdateTips()
    End Sub
    Private Sub Panel3_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles Panel3.Click, Label7.Click
        TipAmount.Text = Format(btn10p, ResourceStrings.GetString(4934))
        UpdateTips()
    End Sub
    Private Sub Panel2_Click_1( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles Panel2.Click, Label6.Click
        TipAmount.Text = Format(btn5p, ResourceStrings.GetString(4934))
        UpdateTips()
    End Sub
    Private Sub Panel6_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles Panel6.Click, Label10.Click
        TipAmount.Text = Format(btn25p, ResourceStrings.GetString(4934))
        UpdateTips()
    End Sub
    Private Sub Panel5_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles Label9.Click, Panel5.Click
        TipAmount.Text = Format(btn20p, ResourceStrings.GetString(4934))
        UpdateTips()
    End Sub
    ''' <summary>
    ''' Leaves without a tip, reporting the bill as the total regardless of the tip box.
    ''' </summary>
    Private Sub ButtonNo_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles ButtonNo.Click
        If IsNumeric(lblTotal.Text) = False Then
            lblTotal.Text = Format(_billAmount, ResourceStrings.GetString(4934))
        Else
            _finalTotal = _billAmount
            _finalTip = 0
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub Label8_Click_1( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles Label8.Click, Panel4.Click
        TipAmount.Text = Format(btn15p, ResourceStrings.GetString(4934))
        UpdateTips()
    End Sub
    ''' <summary>
    ''' Rebuilds the total when the user leaves the box, so a typed tip is reflected before OK is
    ''' pressed.
    ''' </summary>
    Private Sub TipAmount_LostFocus( ByVal sender As Object,  ByVal e As System.EventArgs) Handles TipAmount.LostFocus
        UpdateTips()
    End Sub
    Private Sub TipAmount_TextChanged( ByVal sender As Object,  ByVal e As System.EventArgs) Handles TipAmount.TextChanged
    End Sub
    Private Sub btnCancel_Click( ByVal sender As System.Object,  ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
