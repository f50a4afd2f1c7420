<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class dlgKrafter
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
    Friend WithEvents btnBacka As System.Windows.Forms.Button
    Friend WithEvents btnBorttag As System.Windows.Forms.Button
    Friend WithEvents btnNy As System.Windows.Forms.Button
    Friend WithEvents listKrafter As System.Windows.Forms.ListBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTyp As System.Windows.Forms.ComboBox
    Friend WithEvents edtStart As System.Windows.Forms.TextBox
    Friend WithEvents edtUtbredning As System.Windows.Forms.TextBox
    Friend WithEvents edtVanster As System.Windows.Forms.TextBox
    Friend WithEvents edtHoger As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgKrafter))
        Me.btnBacka = New System.Windows.Forms.Button()
        Me.btnBorttag = New System.Windows.Forms.Button()
        Me.btnNy = New System.Windows.Forms.Button()
        Me.listKrafter = New System.Windows.Forms.ListBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.cmbTyp = New System.Windows.Forms.ComboBox()
        Me.edtStart = New System.Windows.Forms.TextBox()
        Me.edtUtbredning = New System.Windows.Forms.TextBox()
        Me.edtVanster = New System.Windows.Forms.TextBox()
        Me.edtHoger = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBacka
        '
        Me.btnBacka.BackColor = System.Drawing.SystemColors.Control
        Me.btnBacka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBacka.Location = New System.Drawing.Point(160, 170)
        Me.btnBacka.Name = "btnBacka"
        Me.btnBacka.Size = New System.Drawing.Size(84, 24)
        Me.btnBacka.TabIndex = 10
        Me.btnBacka.Text = "< &Föregående"
        Me.btnBacka.UseVisualStyleBackColor = True
        '
        'btnBorttag
        '
        Me.btnBorttag.BackColor = System.Drawing.SystemColors.Control
        Me.btnBorttag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBorttag.Location = New System.Drawing.Point(12, 170)
        Me.btnBorttag.Name = "btnBorttag"
        Me.btnBorttag.Size = New System.Drawing.Size(50, 25)
        Me.btnBorttag.TabIndex = 9
        Me.btnBorttag.Text = "Ta &bort"
        Me.btnBorttag.UseVisualStyleBackColor = True
        '
        'btnNy
        '
        Me.btnNy.BackColor = System.Drawing.SystemColors.Control
        Me.btnNy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNy.Location = New System.Drawing.Point(72, 169)
        Me.btnNy.Name = "btnNy"
        Me.btnNy.Size = New System.Drawing.Size(50, 25)
        Me.btnNy.TabIndex = 8
        Me.btnNy.Text = "N&y"
        Me.btnNy.UseVisualStyleBackColor = True
        '
        'listKrafter
        '
        Me.listKrafter.BackColor = System.Drawing.SystemColors.Window
        Me.listKrafter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listKrafter.Location = New System.Drawing.Point(12, 12)
        Me.listKrafter.Name = "listKrafter"
        Me.listKrafter.Size = New System.Drawing.Size(110, 147)
        Me.listKrafter.TabIndex = 1
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmbTyp)
        Me.Frame1.Controls.Add(Me.edtStart)
        Me.Frame1.Controls.Add(Me.edtUtbredning)
        Me.Frame1.Controls.Add(Me.edtVanster)
        Me.Frame1.Controls.Add(Me.edtHoger)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(128, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(206, 151)
        Me.Frame1.TabIndex = 2
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Kraft"
        '
        'cmbTyp
        '
        Me.cmbTyp.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTyp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTyp.Location = New System.Drawing.Point(101, 19)
        Me.cmbTyp.Name = "cmbTyp"
        Me.cmbTyp.Size = New System.Drawing.Size(98, 21)
        Me.cmbTyp.TabIndex = 3
        Me.cmbTyp.Text = "Combo2"
        '
        'edtStart
        '
        Me.edtStart.BackColor = System.Drawing.SystemColors.Window
        Me.edtStart.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtStart.Location = New System.Drawing.Point(101, 46)
        Me.edtStart.Name = "edtStart"
        Me.edtStart.Size = New System.Drawing.Size(41, 20)
        Me.edtStart.TabIndex = 4
        Me.edtStart.Text = "Text1"
        Me.edtStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtUtbredning
        '
        Me.edtUtbredning.BackColor = System.Drawing.SystemColors.Window
        Me.edtUtbredning.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtUtbredning.Location = New System.Drawing.Point(101, 72)
        Me.edtUtbredning.Name = "edtUtbredning"
        Me.edtUtbredning.Size = New System.Drawing.Size(41, 20)
        Me.edtUtbredning.TabIndex = 5
        Me.edtUtbredning.Text = "Text2"
        Me.edtUtbredning.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtVanster
        '
        Me.edtVanster.BackColor = System.Drawing.SystemColors.Window
        Me.edtVanster.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtVanster.Location = New System.Drawing.Point(101, 98)
        Me.edtVanster.Name = "edtVanster"
        Me.edtVanster.Size = New System.Drawing.Size(50, 20)
        Me.edtVanster.TabIndex = 6
        Me.edtVanster.Text = "Text3"
        Me.edtVanster.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtHoger
        '
        Me.edtHoger.BackColor = System.Drawing.SystemColors.Window
        Me.edtHoger.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtHoger.Location = New System.Drawing.Point(101, 124)
        Me.edtHoger.Name = "edtHoger"
        Me.edtHoger.Size = New System.Drawing.Size(50, 20)
        Me.edtHoger.TabIndex = 7
        Me.edtHoger.Text = "Text4"
        Me.edtHoger.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Ordinata vänster"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Ordinata höger"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Typ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Start"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Utbredning"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(156, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "kN,kNm"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(156, 127)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "kN"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(156, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "m"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(156, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "m"
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKButton.Location = New System.Drawing.Point(250, 170)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(84, 24)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "&Stäng"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'dlgKrafter
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(346, 206)
        Me.Controls.Add(Me.btnBacka)
        Me.Controls.Add(Me.btnBorttag)
        Me.Controls.Add(Me.btnNy)
        Me.Controls.Add(Me.listKrafter)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.OKButton)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgKrafter"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Krafter"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
