Partial Class dlgGeometri
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents cmbBtgKlass As System.Windows.Forms.ComboBox
	Friend WithEvents OKButton As System.Windows.Forms.Button
	Friend WithEvents btnBacka As System.Windows.Forms.Button
	Friend WithEvents chkRak As System.Windows.Forms.CheckBox
	Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
	Friend WithEvents edtNstr As System.Windows.Forms.TextBox
	Friend WithEvents edtFl As System.Windows.Forms.TextBox
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
	Friend WithEvents edtVaglutn As System.Windows.Forms.TextBox
	Friend WithEvents edtSr As System.Windows.Forms.TextBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
	Friend WithEvents edtT2 As System.Windows.Forms.TextBox
	Friend WithEvents edtT1 As System.Windows.Forms.TextBox
	Friend WithEvents edtH3 As System.Windows.Forms.TextBox
	Friend WithEvents edtH2 As System.Windows.Forms.TextBox
	Friend WithEvents edtH1 As System.Windows.Forms.TextBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
	Friend WithEvents edtL3 As System.Windows.Forms.TextBox
	Friend WithEvents edtL2 As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
	Friend WithEvents edtV2 As System.Windows.Forms.TextBox
	Friend WithEvents edtV1 As System.Windows.Forms.TextBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents lblBtgKlass As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgGeometri))
		Me.cmbBtgKlass = New System.Windows.Forms.ComboBox()
		Me.OKButton = New System.Windows.Forms.Button()
		Me.btnBacka = New System.Windows.Forms.Button()
		Me.chkRak = New System.Windows.Forms.CheckBox()
		Me.Frame5 = New System.Windows.Forms.GroupBox()
		Me.edtNstr = New System.Windows.Forms.TextBox()
		Me.edtFl = New System.Windows.Forms.TextBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Frame4 = New System.Windows.Forms.GroupBox()
		Me.edtVaglutn = New System.Windows.Forms.TextBox()
		Me.edtSr = New System.Windows.Forms.TextBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Frame3 = New System.Windows.Forms.GroupBox()
		Me.edtT2 = New System.Windows.Forms.TextBox()
		Me.edtT1 = New System.Windows.Forms.TextBox()
		Me.edtH3 = New System.Windows.Forms.TextBox()
		Me.edtH2 = New System.Windows.Forms.TextBox()
		Me.edtH1 = New System.Windows.Forms.TextBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.Frame2 = New System.Windows.Forms.GroupBox()
		Me.edtL3 = New System.Windows.Forms.TextBox()
		Me.edtL2 = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.edtV2 = New System.Windows.Forms.TextBox()
		Me.edtV1 = New System.Windows.Forms.TextBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.lblBtgKlass = New System.Windows.Forms.Label()
		Me.Frame5.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmbBtgKlass
		'
		Me.cmbBtgKlass.BackColor = System.Drawing.SystemColors.Window
		Me.cmbBtgKlass.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbBtgKlass.Location = New System.Drawing.Point(277, 103)
		Me.cmbBtgKlass.Name = "cmbBtgKlass"
		Me.cmbBtgKlass.Size = New System.Drawing.Size(117, 21)
		Me.cmbBtgKlass.TabIndex = 10
		'
		'OKButton
		'
		Me.OKButton.BackColor = System.Drawing.SystemColors.Control
		Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OKButton.Location = New System.Drawing.Point(310, 291)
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
		Me.btnBacka.Location = New System.Drawing.Point(220, 291)
		Me.btnBacka.Name = "btnBacka"
		Me.btnBacka.Size = New System.Drawing.Size(84, 24)
		Me.btnBacka.TabIndex = 16
		Me.btnBacka.Text = "< &Föregående"
		Me.btnBacka.UseVisualStyleBackColor = True
		'
		'chkRak
		'
		Me.chkRak.AutoSize = True
		Me.chkRak.BackColor = System.Drawing.SystemColors.Control
		Me.chkRak.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkRak.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkRak.Location = New System.Drawing.Point(12, 12)
		Me.chkRak.Name = "chkRak"
		Me.chkRak.Size = New System.Drawing.Size(75, 17)
		Me.chkRak.TabIndex = 1
		Me.chkRak.Text = "Rak vinge"
		Me.chkRak.UseVisualStyleBackColor = True
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Controls.Add(Me.edtNstr)
		Me.Frame5.Controls.Add(Me.edtFl)
		Me.Frame5.Controls.Add(Me.Label11)
		Me.Frame5.Controls.Add(Me.Label4)
		Me.Frame5.Controls.Add(Me.Label3)
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(12, 201)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.Size = New System.Drawing.Size(171, 80)
		Me.Frame5.TabIndex = 6
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "Snittkrafter"
		'
		'edtNstr
		'
		Me.edtNstr.BackColor = System.Drawing.SystemColors.Window
		Me.edtNstr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtNstr.Location = New System.Drawing.Point(132, 45)
		Me.edtNstr.Name = "edtNstr"
		Me.edtNstr.Size = New System.Drawing.Size(33, 20)
		Me.edtNstr.TabIndex = 7
		Me.edtNstr.Text = "Text11"
		Me.edtNstr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'edtFl
		'
		Me.edtFl.BackColor = System.Drawing.SystemColors.Window
		Me.edtFl.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtFl.Location = New System.Drawing.Point(132, 19)
		Me.edtFl.Name = "edtFl"
		Me.edtFl.Size = New System.Drawing.Size(33, 20)
		Me.edtFl.TabIndex = 6
		Me.edtFl.Text = "Text10"
		Me.edtFl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(8, 48)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(53, 13)
		Me.Label11.TabIndex = 33
		Me.Label11.Text = "Antal snitt"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(49, 227)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(130, 17)
		Me.Label4.TabIndex = 32
		Me.Label4.Text = "Antal snitt för snittkrafter"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 22)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(87, 13)
		Me.Label3.TabIndex = 31
		Me.Label3.Text = "Fördelningslängd"
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.edtVaglutn)
		Me.Frame4.Controls.Add(Me.edtSr)
		Me.Frame4.Controls.Add(Me.Label9)
		Me.Frame4.Controls.Add(Me.Label10)
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(12, 116)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Size = New System.Drawing.Size(171, 76)
		Me.Frame4.TabIndex = 4
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Väg"
		'
		'edtVaglutn
		'
		Me.edtVaglutn.BackColor = System.Drawing.SystemColors.Window
		Me.edtVaglutn.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtVaglutn.Location = New System.Drawing.Point(132, 45)
		Me.edtVaglutn.Name = "edtVaglutn"
		Me.edtVaglutn.Size = New System.Drawing.Size(33, 20)
		Me.edtVaglutn.TabIndex = 5
		Me.edtVaglutn.Text = "Text9"
		Me.edtVaglutn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'edtSr
		'
		Me.edtSr.BackColor = System.Drawing.SystemColors.Window
		Me.edtSr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtSr.Location = New System.Drawing.Point(132, 19)
		Me.edtSr.Name = "edtSr"
		Me.edtSr.Size = New System.Drawing.Size(33, 20)
		Me.edtSr.TabIndex = 4
		Me.edtSr.Text = "Text8"
		Me.edtSr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(8, 48)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(57, 13)
		Me.Label9.TabIndex = 29
		Me.Label9.Text = "Väglutning"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(8, 22)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(84, 13)
		Me.Label10.TabIndex = 28
		Me.Label10.Text = "Stödremsebredd"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.edtT2)
		Me.Frame3.Controls.Add(Me.edtT1)
		Me.Frame3.Controls.Add(Me.edtH3)
		Me.Frame3.Controls.Add(Me.edtH2)
		Me.Frame3.Controls.Add(Me.edtH1)
		Me.Frame3.Controls.Add(Me.Label6)
		Me.Frame3.Controls.Add(Me.Label5)
		Me.Frame3.Controls.Add(Me.Label15)
		Me.Frame3.Controls.Add(Me.Label14)
		Me.Frame3.Controls.Add(Me.Label13)
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(192, 127)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(202, 158)
		Me.Frame3.TabIndex = 11
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Geometri vingspets"
		'
		'edtT2
		'
		Me.edtT2.BackColor = System.Drawing.SystemColors.Window
		Me.edtT2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtT2.Location = New System.Drawing.Point(155, 123)
		Me.edtT2.Name = "edtT2"
		Me.edtT2.Size = New System.Drawing.Size(41, 20)
		Me.edtT2.TabIndex = 15
		Me.edtT2.Text = "Text2"
		Me.edtT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'edtT1
		'
		Me.edtT1.BackColor = System.Drawing.SystemColors.Window
		Me.edtT1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtT1.Location = New System.Drawing.Point(155, 97)
		Me.edtT1.Name = "edtT1"
		Me.edtT1.Size = New System.Drawing.Size(41, 20)
		Me.edtT1.TabIndex = 14
		Me.edtT1.Text = "Text1"
		Me.edtT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'edtH3
		'
		Me.edtH3.BackColor = System.Drawing.SystemColors.Window
		Me.edtH3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtH3.Location = New System.Drawing.Point(155, 71)
		Me.edtH3.Name = "edtH3"
		Me.edtH3.Size = New System.Drawing.Size(41, 20)
		Me.edtH3.TabIndex = 13
		Me.edtH3.Text = "Text7"
		Me.edtH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'edtH2
		'
		Me.edtH2.BackColor = System.Drawing.SystemColors.Window
		Me.edtH2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtH2.Location = New System.Drawing.Point(155, 45)
		Me.edtH2.Name = "edtH2"
		Me.edtH2.Size = New System.Drawing.Size(41, 20)
		Me.edtH2.TabIndex = 12
		Me.edtH2.Text = "Text6"
		Me.edtH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'edtH1
		'
		Me.edtH1.BackColor = System.Drawing.SystemColors.Window
		Me.edtH1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtH1.Location = New System.Drawing.Point(155, 19)
		Me.edtH1.Name = "edtH1"
		Me.edtH1.Size = New System.Drawing.Size(41, 20)
		Me.edtH1.TabIndex = 11
		Me.edtH1.Text = "Text5"
		Me.edtH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(6, 126)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(119, 13)
		Me.Label6.TabIndex = 35
		Me.Label6.Text = "Tjocklek vid inspänning"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(6, 100)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(101, 13)
		Me.Label5.TabIndex = 34
		Me.Label5.Text = "Tjocklek vingsspets"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(6, 74)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(58, 13)
		Me.Label15.TabIndex = 26
		Me.Label15.Text = "Vothöjd uk"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(6, 48)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(96, 13)
		Me.Label14.TabIndex = 25
		Me.Label14.Text = "Vinghöjd vingspets"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(6, 22)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(58, 13)
		Me.Label13.TabIndex = 24
		Me.Label13.Text = "Vothöjd ök"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.edtL3)
		Me.Frame2.Controls.Add(Me.edtL2)
		Me.Frame2.Controls.Add(Me.Label2)
		Me.Frame2.Controls.Add(Me.Label1)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(12, 36)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(171, 74)
		Me.Frame2.TabIndex = 2
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Vinglängd"
		'
		'edtL3
		'
		Me.edtL3.BackColor = System.Drawing.SystemColors.Window
		Me.edtL3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtL3.Location = New System.Drawing.Point(132, 45)
		Me.edtL3.Name = "edtL3"
		Me.edtL3.Size = New System.Drawing.Size(33, 20)
		Me.edtL3.TabIndex = 3
		Me.edtL3.Text = "Text4"
		Me.edtL3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'edtL2
		'
		Me.edtL2.BackColor = System.Drawing.SystemColors.Window
		Me.edtL2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtL2.Location = New System.Drawing.Point(132, 19)
		Me.edtL2.Name = "edtL2"
		Me.edtL2.Size = New System.Drawing.Size(33, 20)
		Me.edtL2.TabIndex = 2
		Me.edtL2.Text = "Text3"
		Me.edtL2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 48)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(106, 13)
		Me.Label2.TabIndex = 22
		Me.Label2.Text = "Från inspänningssnitt"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 22)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(79, 13)
		Me.Label1.TabIndex = 21
		Me.Label1.Text = "Från stödremsa"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.edtV2)
		Me.Frame1.Controls.Add(Me.edtV1)
		Me.Frame1.Controls.Add(Me.Label8)
		Me.Frame1.Controls.Add(Me.Label7)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(192, 12)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(202, 82)
		Me.Frame1.TabIndex = 8
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Vinklar anges i gon"
		'
		'edtV2
		'
		Me.edtV2.BackColor = System.Drawing.SystemColors.Window
		Me.edtV2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtV2.Location = New System.Drawing.Point(155, 50)
		Me.edtV2.Name = "edtV2"
		Me.edtV2.Size = New System.Drawing.Size(41, 20)
		Me.edtV2.TabIndex = 9
		Me.edtV2.Text = "Text2"
		Me.edtV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'edtV1
		'
		Me.edtV1.BackColor = System.Drawing.SystemColors.Window
		Me.edtV1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.edtV1.Location = New System.Drawing.Point(155, 24)
		Me.edtV1.Name = "edtV1"
		Me.edtV1.Size = New System.Drawing.Size(41, 20)
		Me.edtV1.TabIndex = 8
		Me.edtV1.Text = "Text1"
		Me.edtV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(6, 53)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(118, 13)
		Me.Label8.TabIndex = 19
		Me.Label8.Text = "Mellan ramben och väg"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(6, 27)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(137, 13)
		Me.Label7.TabIndex = 18
		Me.Label7.Text = "Mellan ramben och vingmur"
		'
		'lblBtgKlass
		'
		Me.lblBtgKlass.AutoSize = True
		Me.lblBtgKlass.BackColor = System.Drawing.SystemColors.Control
		Me.lblBtgKlass.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBtgKlass.Location = New System.Drawing.Point(189, 106)
		Me.lblBtgKlass.Name = "lblBtgKlass"
		Me.lblBtgKlass.Size = New System.Drawing.Size(65, 13)
		Me.lblBtgKlass.TabIndex = 36
		Me.lblBtgKlass.Text = "Betongklass"
		'
		'dlgGeometri
		'
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.OKButton
		Me.ClientSize = New System.Drawing.Size(406, 327)
		Me.Controls.Add(Me.cmbBtgKlass)
		Me.Controls.Add(Me.OKButton)
		Me.Controls.Add(Me.btnBacka)
		Me.Controls.Add(Me.chkRak)
		Me.Controls.Add(Me.Frame5)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.lblBtgKlass)
		Me.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "dlgGeometri"
		Me.ShowInTaskbar = False
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Geometri"
		Me.Frame5.ResumeLayout(False)
		Me.Frame5.PerformLayout()
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
