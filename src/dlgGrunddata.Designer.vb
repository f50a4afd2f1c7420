<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgGrunddata
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents btnBacka As System.Windows.Forms.Button
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents edtSLS_K As System.Windows.Forms.TextBox
    Friend WithEvents edtSLS_F As System.Windows.Forms.TextBox
    Friend WithEvents edtSLS_QP As System.Windows.Forms.TextBox
    Friend WithEvents edtULS As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents edtZgvy As System.Windows.Forms.TextBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents edtYover As System.Windows.Forms.TextBox
    Friend WithEvents edtYunder As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents rbtnKoap As System.Windows.Forms.RadioButton
    Friend WithEvents frameKoap As System.Windows.Forms.GroupBox
    Friend WithEvents edtKa As System.Windows.Forms.TextBox
    Friend WithEvents edtKv As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbtnFriktion As System.Windows.Forms.RadioButton
    Friend WithEvents frameFriktion As System.Windows.Forms.GroupBox
    Friend WithEvents edtFik As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgGrunddata))
        Me.OKButton = New System.Windows.Forms.Button()
        Me.btnBacka = New System.Windows.Forms.Button()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.edtSLS_K = New System.Windows.Forms.TextBox()
        Me.edtSLS_F = New System.Windows.Forms.TextBox()
        Me.edtSLS_QP = New System.Windows.Forms.TextBox()
        Me.edtULS = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.edtZgvy = New System.Windows.Forms.TextBox()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.edtYover = New System.Windows.Forms.TextBox()
        Me.edtYunder = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.frameKoap = New System.Windows.Forms.GroupBox()
        Me.edtKa = New System.Windows.Forms.TextBox()
        Me.edtKv = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbtnKoap = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.frameFriktion = New System.Windows.Forms.GroupBox()
        Me.edtFik = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rbtnFriktion = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Frame4.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.frameKoap.SuspendLayout()
        Me.frameFriktion.SuspendLayout()
        Me.SuspendLayout()
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKButton.Location = New System.Drawing.Point(252, 228)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(84, 24)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "&Nästa >"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'btnBacka
        '
        Me.btnBacka.BackColor = System.Drawing.SystemColors.Control
        Me.btnBacka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBacka.Location = New System.Drawing.Point(162, 228)
        Me.btnBacka.Name = "btnBacka"
        Me.btnBacka.Size = New System.Drawing.Size(84, 24)
        Me.btnBacka.TabIndex = 13
        Me.btnBacka.Text = "< &Föregående"
        Me.btnBacka.UseVisualStyleBackColor = True
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.Frame1)
        Me.Frame4.Controls.Add(Me.edtZgvy)
        Me.Frame4.Controls.Add(Me.Frame2)
        Me.Frame4.Controls.Add(Me.frameKoap)
        Me.Frame4.Controls.Add(Me.frameFriktion)
        Me.Frame4.Controls.Add(Me.Label5)
        Me.Frame4.Controls.Add(Me.Label19)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(12, 12)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(324, 210)
        Me.Frame4.TabIndex = 1
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Jordmaterial"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.edtSLS_K)
        Me.Frame1.Controls.Add(Me.edtSLS_F)
        Me.Frame1.Controls.Add(Me.edtSLS_QP)
        Me.Frame1.Controls.Add(Me.edtULS)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(6, 125)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(179, 74)
        Me.Frame1.TabIndex = 6
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Partialkoefficient jordtryck"
        '
        'edtSLS_K
        '
        Me.edtSLS_K.BackColor = System.Drawing.SystemColors.Window
        Me.edtSLS_K.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtSLS_K.Location = New System.Drawing.Point(50, 19)
        Me.edtSLS_K.Name = "edtSLS_K"
        Me.edtSLS_K.Size = New System.Drawing.Size(33, 20)
        Me.edtSLS_K.TabIndex = 6
        Me.edtSLS_K.Text = "Text1"
        Me.edtSLS_K.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtSLS_F
        '
        Me.edtSLS_F.BackColor = System.Drawing.SystemColors.Window
        Me.edtSLS_F.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtSLS_F.Location = New System.Drawing.Point(50, 45)
        Me.edtSLS_F.Name = "edtSLS_F"
        Me.edtSLS_F.Size = New System.Drawing.Size(33, 20)
        Me.edtSLS_F.TabIndex = 8
        Me.edtSLS_F.Text = "Text2"
        Me.edtSLS_F.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtSLS_QP
        '
        Me.edtSLS_QP.BackColor = System.Drawing.SystemColors.Window
        Me.edtSLS_QP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtSLS_QP.Location = New System.Drawing.Point(138, 19)
        Me.edtSLS_QP.Name = "edtSLS_QP"
        Me.edtSLS_QP.Size = New System.Drawing.Size(33, 20)
        Me.edtSLS_QP.TabIndex = 7
        Me.edtSLS_QP.Text = "Text1"
        Me.edtSLS_QP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtULS
        '
        Me.edtULS.BackColor = System.Drawing.SystemColors.Window
        Me.edtULS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtULS.Location = New System.Drawing.Point(138, 45)
        Me.edtULS.Name = "edtULS"
        Me.edtULS.Size = New System.Drawing.Size(33, 20)
        Me.edtULS.TabIndex = 9
        Me.edtULS.Text = "Text2"
        Me.edtULS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "SLS_K"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "SLS_F"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(91, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "SLS_QP"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(91, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "ULS"
        '
        'edtZgvy
        '
        Me.edtZgvy.BackColor = System.Drawing.SystemColors.Window
        Me.edtZgvy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtZgvy.Location = New System.Drawing.Point(80, 19)
        Me.edtZgvy.Name = "edtZgvy"
        Me.edtZgvy.Size = New System.Drawing.Size(41, 20)
        Me.edtZgvy.TabIndex = 1
        Me.edtZgvy.Text = "Text19"
        Me.edtZgvy.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.edtYover)
        Me.Frame2.Controls.Add(Me.edtYunder)
        Me.Frame2.Controls.Add(Me.Label14)
        Me.Frame2.Controls.Add(Me.Label13)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(6, 45)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(179, 74)
        Me.Frame2.TabIndex = 2
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Effektiv tunghet [kN/m³]"
        '
        'edtYover
        '
        Me.edtYover.BackColor = System.Drawing.SystemColors.Window
        Me.edtYover.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtYover.Location = New System.Drawing.Point(138, 21)
        Me.edtYover.Name = "edtYover"
        Me.edtYover.Size = New System.Drawing.Size(33, 20)
        Me.edtYover.TabIndex = 2
        Me.edtYover.Text = "Text15"
        Me.edtYover.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtYunder
        '
        Me.edtYunder.BackColor = System.Drawing.SystemColors.Window
        Me.edtYunder.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtYunder.Location = New System.Drawing.Point(138, 47)
        Me.edtYunder.Name = "edtYunder"
        Me.edtYunder.Size = New System.Drawing.Size(33, 20)
        Me.edtYunder.TabIndex = 3
        Me.edtYunder.Text = "Text16"
        Me.edtYunder.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(8, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "under skiktgräns"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 13)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "över skiktgräns"
        '
        'frameKoap
        '
        Me.frameKoap.BackColor = System.Drawing.SystemColors.Control
        Me.frameKoap.Controls.Add(Me.edtKa)
        Me.frameKoap.Controls.Add(Me.edtKv)
        Me.frameKoap.Controls.Add(Me.Label1)
        Me.frameKoap.Controls.Add(Me.rbtnKoap)
        Me.frameKoap.Controls.Add(Me.Label2)
        Me.frameKoap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameKoap.Location = New System.Drawing.Point(191, 125)
        Me.frameKoap.Name = "frameKoap"
        Me.frameKoap.Size = New System.Drawing.Size(122, 74)
        Me.frameKoap.TabIndex = 11
        Me.frameKoap.TabStop = False
        '
        'edtKa
        '
        Me.edtKa.BackColor = System.Drawing.SystemColors.Window
        Me.edtKa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtKa.Location = New System.Drawing.Point(49, 22)
        Me.edtKa.Name = "edtKa"
        Me.edtKa.Size = New System.Drawing.Size(41, 20)
        Me.edtKa.TabIndex = 11
        Me.edtKa.Text = "Text11"
        Me.edtKa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'edtKv
        '
        Me.edtKv.BackColor = System.Drawing.SystemColors.Window
        Me.edtKv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtKv.Location = New System.Drawing.Point(49, 48)
        Me.edtKv.Name = "edtKv"
        Me.edtKv.Size = New System.Drawing.Size(41, 20)
        Me.edtKv.TabIndex = 12
        Me.edtKv.Text = "Text12"
        Me.edtKv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Vilo"
        '
        'rbtnKoap
        '
        Me.rbtnKoap.AutoSize = True
        Me.rbtnKoap.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnKoap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtnKoap.Location = New System.Drawing.Point(0, 0)
        Me.rbtnKoap.Name = "rbtnKoap"
        Me.rbtnKoap.Size = New System.Drawing.Size(50, 17)
        Me.rbtnKoap.TabIndex = 10
        Me.rbtnKoap.Text = "Koap"
        Me.rbtnKoap.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Aktiv"
        '
        'frameFriktion
        '
        Me.frameFriktion.BackColor = System.Drawing.SystemColors.Control
        Me.frameFriktion.Controls.Add(Me.edtFik)
        Me.frameFriktion.Controls.Add(Me.Label9)
        Me.frameFriktion.Controls.Add(Me.Label7)
        Me.frameFriktion.Controls.Add(Me.rbtnFriktion)
        Me.frameFriktion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameFriktion.Location = New System.Drawing.Point(191, 45)
        Me.frameFriktion.Name = "frameFriktion"
        Me.frameFriktion.Size = New System.Drawing.Size(122, 74)
        Me.frameFriktion.TabIndex = 5
        Me.frameFriktion.TabStop = False
        '
        'edtFik
        '
        Me.edtFik.BackColor = System.Drawing.SystemColors.Window
        Me.edtFik.ForeColor = System.Drawing.SystemColors.WindowText
        Me.edtFik.Location = New System.Drawing.Point(34, 24)
        Me.edtFik.Name = "edtFik"
        Me.edtFik.Size = New System.Drawing.Size(41, 20)
        Me.edtFik.TabIndex = 5
        Me.edtFik.Text = "Text1"
        Me.edtFik.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(6, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "fi"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(81, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "grader"
        '
        'rbtnFriktion
        '
        Me.rbtnFriktion.AutoSize = True
        Me.rbtnFriktion.BackColor = System.Drawing.SystemColors.Control
        Me.rbtnFriktion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtnFriktion.Location = New System.Drawing.Point(0, 0)
        Me.rbtnFriktion.Name = "rbtnFriktion"
        Me.rbtnFriktion.Size = New System.Drawing.Size(59, 17)
        Me.rbtnFriktion.TabIndex = 4
        Me.rbtnFriktion.Text = "Friktion"
        Me.rbtnFriktion.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(127, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "m"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(14, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Skiktgräns"
        '
        'dlgGrunddata
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(348, 264)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.btnBacka)
        Me.Controls.Add(Me.Frame4)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgGrunddata"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Grunddata"
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.frameKoap.ResumeLayout(False)
        Me.frameKoap.PerformLayout()
        Me.frameFriktion.ResumeLayout(False)
        Me.frameFriktion.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
