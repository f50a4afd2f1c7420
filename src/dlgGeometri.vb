' Shows and edits the geometry values of the construction held in synolorApp.Construction. On load
' it sets up tooltips and fills the concrete class list. On show it sets the button texts, syncs
' the straight-wing checkbox and calls skriv to copy model values into the controls. Each field's
' Validating handler sends its text through the matching parameter's Validate and displays the
' text that comes back. OK and Back hide the form and record the choice in Status, which the
' caller reads.
Option Strict Off
Option Explicit On
Public Class dlgGeometri
    ''' <summary>
    ''' Reset to eBreak each time the form is shown, so it only holds eNext or ePrevious once OK or
    ''' Back has been clicked after that show, unless a caller sets Status itself.
    ''' </summary>
    Private m_Status As enumDialogStatus
	Dim ToolTipText As New System.Windows.Forms.ToolTip 'Skapar ett ToolTip-objekt
	
    Private Sub dlgGeometri_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Skapar tooltip-text för olika delar av geometri-dialogen.
        ToolTipText.AutomaticDelay = 250 'Sätter aktiveringstiden för ToolTip
        ToolTipText.SetToolTip(edtVaglutn, "Vägens lutning längs väglinjen. Om man betraktar övergången från väg till bro så är positiv väglutning uppåt och således negativ nedåt.")
        ToolTipText.SetToolTip(edtFl, "Fördelningslängd. Den längd (höjd) som armeringen kan fördelas på vid inspänningen. Ett lämpligt värde är H1 + H2 + H3 - 500 mm.")
        ToolTipText.SetToolTip(chkRak, "Vingen är parallell med vägen")
        ToolTipText.SetToolTip(edtH1, "Avstånd från ök till vingspetsens överkant")
        ToolTipText.SetToolTip(edtH2, "Vingspetsen höjd")
        ToolTipText.SetToolTip(edtH3, "Avstånd från uk till vingspetsens underkant")
        ' The list is cleared before refilling so a repeated load does not append duplicates.
        cmbBtgKlass.Items.Clear()
        ' Items are inserted at their own index, so a combo index equals the index into
        ' Betong.items; cmbBtgKlass_Validating depends on this when it writes SelectedIndex back
        ' to Betong.Index.
        For i As Int16 = 0 To synolorApp.Construction.Betong.items.Count - 1
            cmbBtgKlass.Items.Insert(i, synolorApp.Construction.Betong.items(i))
        Next
    End Sub

    Private Sub dlgGeometri_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'Hämtar textsträngar för respektive knappar
        synolorApp.frm.SetOkAndBackaButton(OKButton, btnBacka, Nothing)
        ' Setting Checked from code does not raise Click, so chkRak_Click does not run here; skriv
        ' is called directly afterwards instead.
        chkRak.Checked = synolorApp.Construction.Rak.lValue
        skriv()
        ' Set after skriv so a status left over from an earlier display of the same form instance
        ' is discarded.
        m_Status = enumDialogStatus.eBreak
    End Sub

    Private Sub chkRak_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRak.Click
        'Enable disable controls
        synolorApp.Construction.Rak.Value = IIf(chkRak.Checked, 1, 0)
        skriv()
    End Sub

    Private Sub edtL2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtL2.Validating
        ' The text Validate returns replaces the box contents. Cancel is handed to Validate so it
        ' can decide whether focus may leave the box; the same pattern repeats for every edit
        ' field below.
        edtL2.Text = synolorApp.Construction.L2.Validate(edtL2.Text, eventArgs.Cancel)
    End Sub

    Private Sub edtL3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtL3.Validating
        edtL3.Text = synolorApp.Construction.L3.Validate(edtL3.Text, eventArgs.Cancel)
    End Sub

    Private Sub cmbBtgKlass_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbBtgKlass.Validating
        ' SelectedIndex is -1 when no list item is selected, and that value is written to the
        ' model as it is.
        synolorApp.Construction.Betong.Index = cmbBtgKlass.SelectedIndex
        ' Leaving the combo is never blocked, whatever was selected.
        e.Cancel = False
    End Sub

    Private Sub edtT1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtT1.Validating
        edtT1.Text = synolorApp.Construction.T1.Validate(edtT1.Text, eventArgs.Cancel)
    End Sub

    Private Sub edtT2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtT2.Validating
        edtT2.Text = synolorApp.Construction.T2.Validate(edtT2.Text, eventArgs.Cancel)
    End Sub

    Private Sub edtH1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtH1.Validating
        edtH1.Text = synolorApp.Construction.H1.Validate(edtH1.Text, eventArgs.Cancel)
    End Sub

    Private Sub edtH2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtH2.Validating
        edtH2.Text = synolorApp.Construction.H2.Validate(edtH2.Text, eventArgs.Cancel)
    End Sub

    Private Sub edtH3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtH3.Validating
        edtH3.Text = synolorApp.Construction.H3.Validate(edtH3.Text, eventArgs.Cancel)
    End Sub

    Private Sub edtFl_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtFl.Validating
        edtFl.Text = synolorApp.Construction.FL.Validate(edtFl.Text, eventArgs.Cancel)
    End Sub

    Private Sub edtV1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtV1.Validating
        edtV1.Text = synolorApp.Construction.V1.Validate(edtV1.Text, eventArgs.Cancel)
    End Sub

    Private Sub edtV2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtV2.Validating
        edtV2.Text = synolorApp.Construction.V2.Validate(edtV2.Text, eventArgs.Cancel)
    End Sub

    Private Sub edtVaglutn_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtVaglutn.Validating
        edtVaglutn.Text = synolorApp.Construction.VagLutn.Validate(edtVaglutn.Text, eventArgs.Cancel)
    End Sub

    Private Sub edtSr_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtSr.Validating
        edtSr.Text = synolorApp.Construction.Sr.Validate(edtSr.Text, eventArgs.Cancel)
    End Sub

    Private Sub edtNstr_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles edtNstr.Validating
        edtNstr.Text = synolorApp.Construction.Nstr.Validate(edtNstr.Text, eventArgs.Cancel)
    End Sub

    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        ' The form is hidden rather than closed, so the instance and its Status stay available for
        ' the caller to read.
        Me.Hide()
        m_Status = enumDialogStatus.eNext
    End Sub

	Private Sub btnBacka_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnBacka.Click
        ' Same as OK except for the status value, which tells the caller to step back.
        Me.Hide()
		m_Status = enumDialogStatus.ePrevious
	End Sub

	''' <summary>
	''' The caller reads this after the form hides to choose the next step; eBreak means neither OK
	''' nor Back was clicked.
	''' </summary>
	Public Property Status() As enumDialogStatus
		Get
			Status = m_Status
		End Get
		Set(ByVal Value As enumDialogStatus)
			m_Status = Value
		End Set
	End Property

    ''' <summary>
    ''' Copies the current model values into the controls. When Rak is set, the L2, H1 and V2 boxes
    ''' are hidden and their texts are not refreshed, while every other field is always rewritten.
    ''' The combo gets Betong.Desc as text rather than an index.
    ''' </summary>
    Private Sub skriv()
        Dim bRak As Boolean = Not synolorApp.Construction.Rak.Value
        edtL2.Visible = bRak
        edtH1.Visible = bRak
        If bRak Then
            edtL2.Text = synolorApp.Construction.L2.txt
            edtH1.Text = synolorApp.Construction.H1.txt
        End If
        edtL3.Text = synolorApp.Construction.L3.txt
        cmbBtgKlass.Text = synolorApp.Construction.Betong.Desc
        edtT1.Text = synolorApp.Construction.T1.txt
        edtT2.Text = synolorApp.Construction.T2.txt
        edtH2.Text = synolorApp.Construction.H2.txt
        edtH3.Text = synolorApp.Construction.H3.txt
        edtFl.Text = synolorApp.Construction.FL.txt
        edtV1.Text = synolorApp.Construction.V1.txt
        edtV2.Visible = bRak
        If bRak Then edtV2.Text = synolorApp.Construction.V2.txt
        edtVaglutn.Text = synolorApp.Construction.VagLutn.txt
        edtSr.Text = synolorApp.Construction.Sr.txt
        edtNstr.Text = synolorApp.Construction.Nstr.txt
    End Sub

End Class
