''' <summary>
''' Edits a set of construction values kept on synolorApp.Construction and reports how the dialog
''' was left. When shown, it hooks up the OK and back buttons, fills the fields through Skriv, and
''' then sets the status to eBreak. Only the OK and back handlers change that status, to eNext or
''' ePrevious, and they hide the form so the caller can still read Status. Each text box's
''' Validating handler passes its text to the matching stored value's Validate, writes the returned
''' text back into the box, and hands e.Cancel to that call. A cancelled validation keeps focus in
''' the box. The two radio buttons write the FikGiven flag and call Skriv again, so the visible
''' fields follow the chosen mode.
''' </summary>
Public Class dlgGrunddata
    Private m_Status As enumDialogStatus
    Private ToolTipText As New ToolTip
    Private Sub dlgGrunddata_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' One AutomaticDelay value of 250 milliseconds sets the tooltip's initial, reshow and
        ' autopop delays together.
        ToolTipText.AutomaticDelay = 250
        ToolTipText.SetToolTip(edtZgvy, "Skiktgränsens nivå över inspänningens underkant")
    End Sub

    Private Sub dlgGrunddata_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        synolorApp.frm.SetOkAndBackaButton(OKButton, btnBacka, Nothing)

        ' Fill the fields before setting the status, so the dialog opens showing the current
        ' stored values.
        Skriv()
        ' eBreak is the default result: if the form is closed without OK or Backa, the caller
        ' reads eBreak.
        m_Status = enumDialogStatus.eBreak
    End Sub

    Private Sub rbtnFriktion_Click(sender As Object, e As EventArgs) Handles rbtnFriktion.Click
        ' This button and rbtnKoap write the same flag from opposite sides, so a click on either
        ' leaves FikGiven matching the checked button.
        synolorApp.Construction.FikGiven.Value = rbtnFriktion.Checked
        Skriv()
    End Sub

    Private Sub rbtnKoap_Click(sender As Object, e As EventArgs) Handles rbtnKoap.Click
        synolorApp.Construction.FikGiven.Value = Not rbtnKoap.Checked
        Skriv()
    End Sub

    Private Sub edtFik_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtFik.Validating
        ' Validate gets the raw text and e.Cancel; whatever text it returns replaces the box's
        ' contents, and a cancelled result keeps focus here.
        edtFik.Text = synolorApp.Construction.Fik.Validate(edtFik.Text, e.Cancel)
    End Sub

    Private Sub edtKa_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtKa.Validating
        edtKa.Text = synolorApp.Construction.Ka.Validate(edtKa.Text, e.Cancel)
    End Sub

    Private Sub edtKv_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtKv.Validating
        edtKv.Text = synolorApp.Construction.Kv.Validate(edtKv.Text, e.Cancel)
    End Sub

    Private Sub edtZgvy_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtZgvy.Validating
        edtZgvy.Text = synolorApp.Construction.Zgvy.Validate(edtZgvy.Text, e.Cancel)
    End Sub

    Private Sub edtYover_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtYover.Validating
        edtYover.Text = synolorApp.Construction.Yover.Validate(edtYover.Text, e.Cancel)
    End Sub

    Private Sub edtYunder_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtYunder.Validating
        edtYunder.Text = synolorApp.Construction.Yunder.Validate(edtYunder.Text, e.Cancel)
    End Sub

    Private Sub edtSLS_K_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtSLS_K.Validating
        edtSLS_K.Text = synolorApp.Construction.SLS_K.Validate(edtSLS_K.Text, e.Cancel)
    End Sub

    Private Sub edtSLS_QP_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtSLS_QP.Validating
        edtSLS_QP.Text = synolorApp.Construction.SLS_QP.Validate(edtSLS_QP.Text, e.Cancel)
    End Sub

    Private Sub edtSLS_F_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtSLS_F.Validating
        edtSLS_F.Text = synolorApp.Construction.SLS_F.Validate(edtSLS_F.Text, e.Cancel)
    End Sub

    Private Sub edtULS_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles edtULS.Validating
        edtULS.Text = synolorApp.Construction.ULS.Validate(edtULS.Text, e.Cancel)
    End Sub

    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        ' Hiding rather than closing keeps the instance alive, so the caller can read Status after
        ' the dialog returns.
        Me.Hide()
        m_Status = enumDialogStatus.eNext
    End Sub

    Private Sub btnBacka_Click(sender As Object, e As EventArgs) Handles btnBacka.Click
        Me.Hide()
        m_Status = enumDialogStatus.ePrevious
    End Sub

    Public Property Status() As enumDialogStatus
        Get
            Status = m_Status
        End Get
        Set(ByVal Value As enumDialogStatus)
            m_Status = Value
        End Set
    End Property

    ''' <summary>
    ''' Refreshes the fields from the stored values. Both frames stay visible, since each holds
    ''' the radio button that chooses it; only the chosen mode's fields are shown, and fields of
    ''' the other mode keep their old text.
    ''' </summary>
    Private Sub Skriv()
        ' For example, when FikGiven is True, edtFik is shown and refilled while edtKa and edtKv
        ' are hidden; when it is False, the reverse happens.
        Dim rbt As Boolean = synolorApp.Construction.FikGiven.Value
        rbtnFriktion.Checked = rbt
        rbtnKoap.Checked = Not rbt
        edtFik.Visible = rbt
        edtKa.Visible = Not rbt
        edtKv.Visible = Not rbt

        If rbt Then
            edtFik.Text = synolorApp.Construction.Fik.txt
        Else
            edtKa.Text = synolorApp.Construction.Ka.txt
            edtKv.Text = synolorApp.Construction.Kv.txt
        End If

        ' The remaining fields do not depend on the chosen mode, so they are always refreshed from
        ' storage.
        edtZgvy.Text = synolorApp.Construction.Zgvy.txt
        edtYover.Text = synolorApp.Construction.Yover.txt
        edtYunder.Text = synolorApp.Construction.Yunder.txt
        edtSLS_K.Text = synolorApp.Construction.SLS_K.txt
        edtSLS_F.Text = synolorApp.Construction.SLS_F.txt
        edtSLS_QP.Text = synolorApp.Construction.SLS_QP.txt
        edtULS.Text = synolorApp.Construction.ULS.txt

    End Sub
End Class
