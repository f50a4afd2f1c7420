''' <summary>
''' Dialog for browsing, adding, editing and deleting the forces in clsForceFile_bas.List.
''' listKrafter mirrors that list with numbering from 1. The selected force is held in force, and
''' its position in ForceIndex, which is -1 when nothing is selected. Skriv copies the selected
''' force into the edit boxes and shows only the boxes that force uses; the Validating handlers send
''' typed text back through the force's value objects. Shown sets Status to eBreak, and OK or Backa
''' hide the dialog and set it to eNext or ePrevious.
''' </summary>
Public Class dlgKrafter

#Region "Deklarationer"
    ' Force:
    '   Referens till vald Force i forcelist.
    Public Property force As clsForce
    ''' <summary>
    ''' ForceIndex indexes both clsForceFile_bas.List and listKrafter. PrevIndex keeps the last
    ''' selected position.
    ''' </summary>
    Dim ForceIndex, PrevIndex As Integer
    Dim bChanged As Boolean

#End Region

    ' Ta bort aktuell kraft
    Private Sub btnBorttag_Click(sender As Object, e As EventArgs) Handles btnBorttag.Click
        ' i keeps the deleted position, because ForceIndex is reset before the list-box row is
        ' removed.
        Dim i As Integer

        If Not IsNothing(force) Then
            i = ForceIndex
            With synolorApp.Construction.Load.forcelist
                .Delete(ForceIndex)
                ' Removing the selected row can raise SelectedIndexChanged, which writes force
                ' back to List(ForceIndex) unless ForceIndex is -1, so -1 is set first.
                ForceIndex = -1
                ' For example, PrevIndex 3 becomes 2, and 0 stays 0.
                PrevIndex = Math.Max(PrevIndex - 1, 0)
                listKrafter.Items.RemoveAt(i)
            End With
        End If
        btnBorttag.Enabled = clsForceFile_bas.List.Count > 0
    End Sub

    ' Startformulär
    Private Sub dlgKrafter_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim i As Integer
        Dim f As clsForce

        synolorApp.frm.SetOkAndBackaButton(Me.OKButton, Me.btnBacka, Nothing)
        btnBorttag.Enabled = clsForceFile_bas.List.Count > 0

        If clsForceFile_bas.List.Count > 0 Then
            i = 0
            listKrafter.Items.Clear()
            For Each f In clsForceFile_bas.List
                ' Rows are numbered from 1, so the third force shows as "3 " followed by its
                ' Beskrivning.
                listKrafter.Items.Add((i + 1).ToString("0") + " " + f.Beskrivning)
                i = i + 1
            Next
        End If

        ' Visa kraft
        If clsForceFile_bas.List.Count = 0 Or ForceIndex = -1 Or ForceIndex > clsForceFile_bas.List.Count - 1 Then
            ' An empty list or an out-of-range index ends with no selection; for example,
            ' ForceIndex 4 with three forces.
            force = Nothing
            ForceIndex = -1
        Else
            force = clsForceFile_bas.List(ForceIndex)
            ' Setting SelectedIndex raises SelectedIndexChanged, which stores force back in its
            ' own slot and calls Skriv.
            listKrafter.SelectedIndex = ForceIndex
        End If
        Skriv()
        ' Status reads eBreak until OK or Backa sets another value.
        m_Status = enumDialogStatus.eBreak

    End Sub

    Private Sub dlgKrafter_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A new force is used here only to fetch the type names, so the list may be empty.
        force = New clsForce
        cmbTyp.Items.Clear()

        ' Krafttyper
        forceTypes.Clear()
        ' The order of forceTypes sets the combo order: index 0 is point load and index 1 is
        ' distributed load. cmbTyp_SelectedIndexChanged maps the index back through this list.
        forceTypes.Add(enumForceType.eFT_Punktkraft)
        forceTypes.Add(enumForceType.eFT_Jamtutbredd)
        For Each forceTyp As enumForceType In forceTypes
            Me.cmbTyp.Items.Add(force.Typer(forceTyp))
        Next

    End Sub

    Private Sub edtVanster_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles edtVanster.Validating
        ' Each Validating handler passes the typed text to the matching value of force, together
        ' with e.Cancel, and shows the text it returns.
        edtVanster.Text = force.Vanster.Validate(edtVanster.Text, e.Cancel)
    End Sub

    Private Sub edtHoger_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles edtHoger.Validating
        edtHoger.Text = force.Hoger.Validate(edtHoger.Text, e.Cancel)
    End Sub

    Private Sub edtStart_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles edtStart.Validating
        edtStart.Text = force.Start.Validate(edtStart.Text, e.Cancel)
    End Sub

    Private Sub edtUtbredning_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles edtUtbredning.Validating
        edtUtbredning.Text = force.Utbredning.Validate(edtUtbredning.Text, e.Cancel)
    End Sub

    Private Sub listKrafter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listKrafter.SelectedIndexChanged
        ' The current force is written back to its slot before the selection moves.
        If Not ForceIndex = -1 Then clsForceFile_bas.List(ForceIndex) = force

        If listKrafter.SelectedIndex = -1 Then
            force = Nothing
            ForceIndex = -1
        Else
            ForceIndex = listKrafter.SelectedIndex
            PrevIndex = ForceIndex
            force = clsForceFile_bas.List(ForceIndex)
        End If
        Skriv()
    End Sub

    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OKButton.Click
        Me.Hide()
        m_Status = enumDialogStatus.eNext
    End Sub

    Private Sub btnBacka_Click(sender As Object, e As EventArgs) Handles btnBacka.Click
        Me.Hide()
        m_Status = enumDialogStatus.ePrevious
    End Sub


#Region "Properties"
    Private m_Status As enumDialogStatus
    Private ToolTipText As New ToolTip
    Private forceTypes As New List(Of enumForceType)

Public Property Status As enumDialogStatus
        Get
            Return m_Status
        End Get
        Set(value As enumDialogStatus)
            m_Status = value
        End Set
    End Property


#End Region

    Private Sub btnNy_Click(sender As Object, e As EventArgs) Handles btnNy.Click
        force = New clsForce
        force.LoadType.Typ = clsLoadType.enumStandard.eSurcharge
        ' The new index equals the old count, so after Add it is the last entry. With two forces,
        ' the new one gets index 2 and the row "3 " plus its LoadType text.
        ForceIndex = clsForceFile_bas.List.Count
        clsForceFile_bas.List.Add(force)
        Me.listKrafter.Items.Add((ForceIndex + 1).ToString("0") + " " + force.LoadType.Text)
        ' Selecting the new row raises SelectedIndexChanged, which stores force at ForceIndex and
        ' calls Skriv.
        listKrafter.SelectedIndex = ForceIndex
    End Sub

    Private Sub Skriv()
        ' With no force selected, the value boxes are hidden.
        If force Is Nothing Then
            edtVanster.Visible = False : edtHoger.Visible = False : edtStart.Visible = False : edtUtbredning.Visible = False
            Exit Sub
        End If

        Me.cmbTyp.Text = force.Typer.text

        ' A box is shown only when the force's om flag for that value is set. Hidden boxes keep
        ' their old text.
        Me.edtVanster.Visible = force.omVanster
        If force.omVanster Then Me.edtVanster.Text = force.Vanster.txt
        Me.edtHoger.Visible = force.omHoger
        If force.omHoger Then Me.edtHoger.Text = force.Hoger.txt
        Me.edtStart.Visible = force.omStart
        If force.omStart Then Me.edtStart.Text = force.Start.txt
        Me.edtUtbredning.Visible = force.omUtbredning
        If force.omUtbredning Then Me.edtUtbredning.Text = force.Utbredning.txt
    End Sub

    Private Sub cmbTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTyp.SelectedIndexChanged
        ' With no force selected, or a SelectedIndex of -1, there is no type to set.
        If force Is Nothing OrElse cmbTyp.SelectedIndex = -1 Then Exit Sub
        ' After the type changes, Skriv runs again because the om flags can change.
        force.Typ = CType(forceTypes(cmbTyp.SelectedIndex), clsForce_bas.enumForceType)
        Skriv()
    End Sub

End Class
