<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHuvud
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Friend WithEvents mnuHuvud As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuArkiv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOppna As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpara As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRapport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSkrivUt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAvsluta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIndata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGrunddata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGeometri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKrafter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlSkiss As System.Windows.Forms.Panel
    Friend WithEvents pdRapport As System.Drawing.Printing.PrintDocument
    Friend WithEvents prvRapport As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents dlgOppna As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSpara As System.Windows.Forms.SaveFileDialog

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.mnuHuvud = New System.Windows.Forms.MenuStrip()
        Me.mnuArkiv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOppna = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpara = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRapport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSkrivUt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAvsluta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndata = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGrunddata = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGeometri = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKrafter = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlSkiss = New System.Windows.Forms.Panel()
        Me.pdRapport = New System.Drawing.Printing.PrintDocument()
        Me.prvRapport = New System.Windows.Forms.PrintPreviewDialog()
        Me.dlgOppna = New System.Windows.Forms.OpenFileDialog()
        Me.dlgSpara = New System.Windows.Forms.SaveFileDialog()
        Me.mnuHuvud.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuHuvud
        '
        Me.mnuHuvud.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArkiv, Me.mnuIndata})
        Me.mnuHuvud.Name = "mnuHuvud"
        '
        'mnuArkiv
        '
        Me.mnuArkiv.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOppna, Me.mnuSpara,
            New System.Windows.Forms.ToolStripSeparator(), Me.mnuRapport, Me.mnuSkrivUt, New System.Windows.Forms.ToolStripSeparator(), Me.mnuAvsluta})
        Me.mnuArkiv.Name = "mnuArkiv"
        Me.mnuArkiv.Text = "&Arkiv"
        Me.mnuOppna.Name = "mnuOppna"
        Me.mnuOppna.Text = "&Öppna..."
        Me.mnuSpara.Name = "mnuSpara"
        Me.mnuSpara.Text = "&Spara..."
        Me.mnuRapport.Name = "mnuRapport"
        Me.mnuRapport.Text = "&Rapport..."
        Me.mnuSkrivUt.Name = "mnuSkrivUt"
        Me.mnuSkrivUt.Text = "Skriv &ut rapporten"
        Me.mnuAvsluta.Name = "mnuAvsluta"
        Me.mnuAvsluta.Text = "A&vsluta"
        '
        'mnuIndata
        '
        Me.mnuIndata.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGrunddata, Me.mnuGeometri, Me.mnuKrafter})
        Me.mnuIndata.Name = "mnuIndata"
        Me.mnuIndata.Text = "&Indata"
        Me.mnuGrunddata.Name = "mnuGrunddata"
        Me.mnuGrunddata.Text = "&Grunddata..."
        Me.mnuGeometri.Name = "mnuGeometri"
        Me.mnuGeometri.Text = "G&eometri..."
        Me.mnuKrafter.Name = "mnuKrafter"
        Me.mnuKrafter.Text = "&Krafter..."
        '
        'pnlSkiss
        '
        Me.pnlSkiss.BackColor = System.Drawing.Color.White
        Me.pnlSkiss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSkiss.Name = "pnlSkiss"
        '
        'prvRapport
        '
        Me.prvRapport.Document = Me.pdRapport
        Me.prvRapport.ClientSize = New System.Drawing.Size(700, 700)
        Me.prvRapport.Name = "prvRapport"
        Me.prvRapport.Text = "Rapport"
        '
        'dlgOppna, dlgSpara
        '
        Me.dlgOppna.Filter = "Indatafil (*.txt)|*.txt|Alla filer (*.*)|*.*"
        Me.dlgSpara.Filter = "Indatafil (*.txt)|*.txt|Alla filer (*.*)|*.*"
        '
        'frmHuvud
        '
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.pnlSkiss)
        Me.Controls.Add(Me.mnuHuvud)
        Me.MainMenuStrip = Me.mnuHuvud
        Me.Name = "frmHuvud"
        Me.Text = "synolor - vingmur"
        Me.mnuHuvud.ResumeLayout(False)
        Me.mnuHuvud.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
