' Handles the choice buttons of four pop-up option panels for adapter 0: continue on error, fast
' initialization, auto rebuild and auto resume. Each Click handler hides its panel and sends focus
' back to that option's adapter 0 button. It then resets the option's select field to 0, turns
' pnlColorAdapter0 and lblAdapter0 yellow, stores the clicked button's caption in the option's
' value field and finally calls LoadAdapter0Values. GotFocus and LostFocus pairs give each choice
' button blue text on silver while focused and white on MediumBlue otherwise. Because the Click
' moves focus away, the clicked button's LostFocus handler resets its colours right after the
' Click runs.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Continue On Error"

    ''' <summary>
    ''' Restores white on MediumBlue when btnBiosStateDisable loses focus, the same resting colours
    ''' every choice button below returns to.
    ''' </summary>
    Private Sub btnBiosStateDisable_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBiosStateDisable.LostFocus
        btnBiosStateDisable.ForeColor = Color.White
        btnBiosStateDisable.BackColor = Color.MediumBlue
    End Sub
    Private Sub btnContOnErrorYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContOnErrorYes.Click
        pnlAdapter0ContOnError.Visible = False
        ' Moving focus to the button that opens this panel means keyboard navigation resumes there
        ' once the panel is hidden. It also fires this button's LostFocus, which resets its
        ' colours.
        btnAdapter0ContOnError.Focus()
        ' The select field is set to 0 on every choice, whichever button was pressed.
        contOnErrorSelect = 0
        ' The yellow marking is applied on each choice, even one that picks the value already
        ' stored.
        pnlColorAdapter0.BackColor = Color.Yellow
        lblAdapter0.ForeColor = Color.Yellow
        ' The stored value is the button's caption, so changing btnContOnErrorYes.Text changes
        ' what contOnErrorValue receives.
        contOnErrorValue = btnContOnErrorYes.Text
        ' LoadAdapter0Values runs last so that it sees the value stored just above.
        LoadAdapter0Values()
    End Sub

    Private Sub btnContOnErrorYes_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContOnErrorYes.GotFocus
        ' While focused, a choice button shows MediumBlue text on Silver, and the LostFocus
        ' handler reverses exactly these two properties.
        btnContOnErrorYes.ForeColor = Color.MediumBlue
        btnContOnErrorYes.BackColor = Color.Silver
    End Sub

    Private Sub btnContOnErrorYes_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContOnErrorYes.LostFocus
        btnContOnErrorYes.ForeColor = Color.White
        btnContOnErrorYes.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Same sequence as the Yes handler; only the caption copied into contOnErrorValue differs.
    ''' </summary>
    Private Sub btnContOnErrorNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContOnErrorNo.Click
        pnlAdapter0ContOnError.Visible = False
        btnAdapter0ContOnError.Focus()
        contOnErrorSelect = 0
        pnlColorAdapter0.BackColor = Color.Yellow
        lblAdapter0.ForeColor = Color.Yellow
        contOnErrorValue = btnContOnErrorNo.Text
        LoadAdapter0Values()
    End Sub

    Private Sub btnContOnErrorNo_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContOnErrorNo.GotFocus
        btnContOnErrorNo.ForeColor = Color.MediumBlue
        btnContOnErrorNo.BackColor = Color.Silver
    End Sub

    Private Sub btnContOnErrorNo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContOnErrorNo.LostFocus
        btnContOnErrorNo.ForeColor = Color.White
        btnContOnErrorNo.BackColor = Color.MediumBlue
    End Sub

#End Region

#Region "Fast Initialization"

    ''' <summary>
    ''' Fast initialization follows the continue-on-error pattern with its own panel, focus target,
    ''' fastInitSelect and fastInitValue.
    ''' </summary>
    Private Sub btnFastInitEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFastInitEnable.Click
        pnlAdapter0FastInit.Visible = False
        btnAdapter0FastInit.Focus()
        fastInitSelect = 0
        pnlColorAdapter0.BackColor = Color.Yellow
        lblAdapter0.ForeColor = Color.Yellow
        ' The Enable caption text, not a flag, becomes fastInitValue before the reload.
        fastInitValue = btnFastInitEnable.Text
        LoadAdapter0Values()
    End Sub

    Private Sub btnFastInitEnable_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFastInitEnable.GotFocus
        btnFastInitEnable.ForeColor = Color.MediumBlue
        btnFastInitEnable.BackColor = Color.Silver
    End Sub

    Private Sub btnFastInitEnable_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFastInitEnable.LostFocus
        btnFastInitEnable.ForeColor = Color.White
        btnFastInitEnable.BackColor = Color.MediumBlue
    End Sub
    ''' <summary>
    ''' Identical to the Enable handler except that the Disable caption becomes fastInitValue.
    ''' </summary>
    Private Sub btnFastInitDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFastInitDisable.Click
        pnlAdapter0FastInit.Visible = False
        btnAdapter0FastInit.Focus()
        fastInitSelect = 0
        pnlColorAdapter0.BackColor = Color.Yellow
        lblAdapter0.ForeColor = Color.Yellow
        fastInitValue = btnFastInitDisable.Text
        LoadAdapter0Values()
    End Sub

    Private Sub btnFastInitDisable_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFastInitDisable.GotFocus
        btnFastInitDisable.ForeColor = Color.MediumBlue
        btnFastInitDisable.BackColor = Color.Silver
    End Sub

    Private Sub btnFastInitDisable_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFastInitDisable.LostFocus
        btnFastInitDisable.ForeColor = Color.White
        btnFastInitDisable.BackColor = Color.MediumBlue
    End Sub
#End Region

#Region "Adapter 0 Auto Rebuild"

    ''' <summary>
    ''' Auto rebuild uses the same close, refocus, reset, mark and reload order, writing to
    ''' autoRebuildSelect and autoRebuildValue.
    ''' </summary>
    Private Sub btnAutoRebuildOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoRebuildOff.Click
        pnlAdapter0AutoRebuild.Visible = False
        btnAdapter0AutoRebuild.Focus()
        autoRebuildSelect = 0
        pnlColorAdapter0.BackColor = Color.Yellow
        lblAdapter0.ForeColor = Color.Yellow
        ' The Off caption is stored ahead of LoadAdapter0Values so the reload reads the new
        ' choice.
        autoRebuildValue = btnAutoRebuildOff.Text
        LoadAdapter0Values()
    End Sub

    Private Sub btnAutoRebuildOff_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoRebuildOff.GotFocus
        btnAutoRebuildOff.ForeColor = Color.MediumBlue
        btnAutoRebuildOff.BackColor = Color.Silver
    End Sub

    Private Sub btnAutoRebuildOff_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoRebuildOff.LostFocus
        btnAutoRebuildOff.ForeColor = Color.White
        btnAutoRebuildOff.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Mirrors the Off handler; the two differ only in which caption lands in autoRebuildValue.
    ''' </summary>
    Private Sub btnAutoRebuildOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoRebuildOn.Click
        pnlAdapter0AutoRebuild.Visible = False
        btnAdapter0AutoRebuild.Focus()
        autoRebuildSelect = 0
        pnlColorAdapter0.BackColor = Color.Yellow
        lblAdapter0.ForeColor = Color.Yellow
        autoRebuildValue = btnAutoRebuildOn.Text
        LoadAdapter0Values()
    End Sub

    Private Sub btnAutoRebuildOn_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoRebuildOn.GotFocus
        btnAutoRebuildOn.ForeColor = Color.MediumBlue
        btnAutoRebuildOn.BackColor = Color.Silver
    End Sub

    Private Sub btnAutoRebuildOn_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoRebuildOn.LostFocus
        btnAutoRebuildOn.ForeColor = Color.White
        btnAutoRebuildOn.BackColor = Color.MediumBlue
    End Sub

#End Region

#Region "Adapter 0 Auto Resume"

    ''' <summary>
    ''' Auto resume repeats the pattern with pnlAdapter0AutoResume, btnAdapter0AutoResume,
    ''' autoResumeSelect and autoResumeValue.
    ''' </summary>
    Private Sub btnAutoResumeDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoResumeDisable.Click
        pnlAdapter0AutoResume.Visible = False
        btnAdapter0AutoResume.Focus()
        autoResumeSelect = 0
        pnlColorAdapter0.BackColor = Color.Yellow
        lblAdapter0.ForeColor = Color.Yellow
        ' The Disable caption is copied before LoadAdapter0Values runs, so the reload reads the
        ' new choice.
        autoResumeValue = btnAutoResumeDisable.Text
        LoadAdapter0Values()
    End Sub

    Private Sub btnAutoResumeDisable_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoResumeDisable.GotFocus
        btnAutoResumeDisable.ForeColor = Color.MediumBlue
        btnAutoResumeDisable.BackColor = Color.Silver
    End Sub

    Private Sub btnAutoResumeDisable_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoResumeDisable.LostFocus
        btnAutoResumeDisable.ForeColor = Color.White
        btnAutoResumeDisable.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Mirrors the Disable handler, storing the Enable caption instead.
    ''' </summary>
    Private Sub btnAutoResumeEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoResumeEnable.Click
        pnlAdapter0AutoResume.Visible = False
        btnAdapter0AutoResume.Focus()
        autoResumeSelect = 0
        pnlColorAdapter0.BackColor = Color.Yellow
        lblAdapter0.ForeColor = Color.Yellow
        autoResumeValue = btnAutoResumeEnable.Text
        LoadAdapter0Values()
    End Sub

    ''' <summary>
    ''' Same highlight as every other choice button, so focus is visible while the auto resume panel
    ''' is open.
    ''' </summary>
    Private Sub btnAutoResumeEnable_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoResumeEnable.GotFocus
        btnAutoResumeEnable.ForeColor = Color.MediumBlue
        btnAutoResumeEnable.BackColor = Color.Silver
    End Sub

    ''' <summary>
    ''' Resets the resting colours, which also runs after a click, because the Click handler moves
    ''' focus to btnAdapter0AutoResume.
    ''' </summary>
    Private Sub btnAutoResumeEnable_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoResumeEnable.LostFocus
        btnAutoResumeEnable.ForeColor = Color.White
        btnAutoResumeEnable.BackColor = Color.MediumBlue
    End Sub

#End Region

End Class
