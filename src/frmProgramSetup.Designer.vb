<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgramSetup
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은(는) Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProgramSetup))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSave = New DevComponents.DotNetBar.ButtonX()
        Me.lblTerm = New DevComponents.DotNetBar.LabelX()
        Me.txtCheckTerm = New DevComponents.Editors.IntegerInput()
        Me.pnlTerm = New System.Windows.Forms.Panel()
        Me.pnlBang = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChkAuto = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.cmbBang = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.QueuePanel = New System.Windows.Forms.Panel()
        Me.CompletedPatientsCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.HoldPatientsCheckBox = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.chkQRCode = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblQRCode = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        CType(Me.txtCheckTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTerm.SuspendLayout()
        Me.pnlBang.SuspendLayout()
        Me.QueuePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.cmdCancel)
        Me.PanelEx1.Controls.Add(Me.cmdSave)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(365, 34)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 25
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.Location = New System.Drawing.Point(290, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(70, 28)
        Me.cmdCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.SymbolSize = 12.0!
        Me.cmdCancel.TabIndex = 23
        Me.cmdCancel.Tag = "2"
        Me.cmdCancel.Text = "취 소"
        '
        'cmdSave
        '
        Me.cmdSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSave.Location = New System.Drawing.Point(218, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(70, 28)
        Me.cmdSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSave.Symbol = ChrW(&HF0C7)
        Me.cmdSave.SymbolSize = 12.0!
        Me.cmdSave.TabIndex = 21
        Me.cmdSave.Tag = "0"
        Me.cmdSave.Text = "저 장"
        '
        'lblTerm
        '
        Me.lblTerm.AutoSize = True
        Me.lblTerm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTerm.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTerm.ForeColor = System.Drawing.Color.Black
        Me.lblTerm.Location = New System.Drawing.Point(15, 6)
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Size = New System.Drawing.Size(101, 18)
        Me.lblTerm.Symbol = ChrW(&HF0DA)
        Me.lblTerm.SymbolSize = 10.0!
        Me.lblTerm.TabIndex = 27
        Me.lblTerm.Text = "체크주기(분)"
        '
        'txtCheckTerm
        '
        '
        '
        '
        Me.txtCheckTerm.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.txtCheckTerm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCheckTerm.ButtonCustom2.Enabled = False
        '
        '
        '
        Me.txtCheckTerm.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.txtCheckTerm.Location = New System.Drawing.Point(166, 5)
        Me.txtCheckTerm.MaxValue = 60
        Me.txtCheckTerm.MinValue = -1
        Me.txtCheckTerm.Name = "txtCheckTerm"
        Me.txtCheckTerm.ShowUpDown = True
        Me.txtCheckTerm.Size = New System.Drawing.Size(78, 21)
        Me.txtCheckTerm.TabIndex = 35
        '
        'pnlTerm
        '
        Me.pnlTerm.Controls.Add(Me.lblTerm)
        Me.pnlTerm.Controls.Add(Me.txtCheckTerm)
        Me.pnlTerm.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTerm.Location = New System.Drawing.Point(0, 34)
        Me.pnlTerm.Name = "pnlTerm"
        Me.pnlTerm.Size = New System.Drawing.Size(365, 29)
        Me.pnlTerm.TabIndex = 47
        '
        'pnlBang
        '
        Me.pnlBang.Controls.Add(Me.Label1)
        Me.pnlBang.Controls.Add(Me.ChkAuto)
        Me.pnlBang.Controls.Add(Me.LabelX3)
        Me.pnlBang.Controls.Add(Me.cmbBang)
        Me.pnlBang.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBang.Location = New System.Drawing.Point(0, 154)
        Me.pnlBang.Name = "pnlBang"
        Me.pnlBang.Size = New System.Drawing.Size(365, 60)
        Me.pnlBang.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("돋움", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(177, 15)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "* 방사선 자동접수 설정"
        '
        'ChkAuto
        '
        Me.ChkAuto.BackColor = System.Drawing.Color.Transparent
        Me.ChkAuto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkAuto.Location = New System.Drawing.Point(250, 32)
        Me.ChkAuto.Name = "ChkAuto"
        Me.ChkAuto.Size = New System.Drawing.Size(101, 22)
        Me.ChkAuto.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ChkAuto.TabIndex = 32
        Me.ChkAuto.Text = "자동접수 사용"
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(43, 35)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(67, 18)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 31
        Me.LabelX3.Text = "지원실"
        '
        'cmbBang
        '
        Me.cmbBang.DisplayMember = "Text"
        Me.cmbBang.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBang.FormattingEnabled = True
        Me.cmbBang.ItemHeight = 16
        Me.cmbBang.Location = New System.Drawing.Point(116, 32)
        Me.cmbBang.Name = "cmbBang"
        Me.cmbBang.Size = New System.Drawing.Size(128, 22)
        Me.cmbBang.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBang.TabIndex = 30
        '
        'QueuePanel
        '
        Me.QueuePanel.Controls.Add(Me.lblQRCode)
        Me.QueuePanel.Controls.Add(Me.chkQRCode)
        Me.QueuePanel.Controls.Add(Me.CompletedPatientsCheckBox)
        Me.QueuePanel.Controls.Add(Me.HoldPatientsCheckBox)
        Me.QueuePanel.Controls.Add(Me.LabelX1)
        Me.QueuePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.QueuePanel.Location = New System.Drawing.Point(0, 63)
        Me.QueuePanel.Name = "QueuePanel"
        Me.QueuePanel.Size = New System.Drawing.Size(365, 91)
        Me.QueuePanel.TabIndex = 57
        '
        'CompletedPatientsCheckBox
        '
        Me.CompletedPatientsCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.CompletedPatientsCheckBox.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CompletedPatientsCheckBox.Location = New System.Drawing.Point(166, 28)
        Me.CompletedPatientsCheckBox.Name = "CompletedPatientsCheckBox"
        Me.CompletedPatientsCheckBox.Size = New System.Drawing.Size(170, 22)
        Me.CompletedPatientsCheckBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CompletedPatientsCheckBox.TabIndex = 33
        Me.CompletedPatientsCheckBox.Text = "지원실 완료환자 표시"
        '
        'HoldPatientsCheckBox
        '
        Me.HoldPatientsCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.HoldPatientsCheckBox.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HoldPatientsCheckBox.Location = New System.Drawing.Point(166, 5)
        Me.HoldPatientsCheckBox.Name = "HoldPatientsCheckBox"
        Me.HoldPatientsCheckBox.Size = New System.Drawing.Size(101, 22)
        Me.HoldPatientsCheckBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.HoldPatientsCheckBox.TabIndex = 32
        Me.HoldPatientsCheckBox.Text = "보류환자 표시"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(15, 7)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(138, 18)
        Me.LabelX1.Symbol = ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 31
        Me.LabelX1.Text = "접수 전체대기 설정"
        '
        'chkQRCode
        '
        Me.chkQRCode.BackColor = System.Drawing.Color.Transparent
        Me.chkQRCode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkQRCode.Location = New System.Drawing.Point(166, 56)
        Me.chkQRCode.Name = "chkQRCode"
        Me.chkQRCode.Size = New System.Drawing.Size(170, 22)
        Me.chkQRCode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkQRCode.TabIndex = 34
        Me.chkQRCode.Text = "사용"
        Me.chkQRCode.TextColor = System.Drawing.Color.Blue
        Me.chkQRCode.Visible = False
        '
        'lblQRCode
        '
        Me.lblQRCode.AutoSize = True
        Me.lblQRCode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblQRCode.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblQRCode.ForeColor = System.Drawing.Color.Black
        Me.lblQRCode.Location = New System.Drawing.Point(15, 56)
        Me.lblQRCode.Name = "lblQRCode"
        Me.lblQRCode.Size = New System.Drawing.Size(110, 18)
        Me.lblQRCode.Symbol = ChrW(&HF0DA)
        Me.lblQRCode.SymbolSize = 10.0!
        Me.lblQRCode.TabIndex = 35
        Me.lblQRCode.Text = "QR코드 연동 "
        Me.lblQRCode.Visible = False
        '
        'frmProgramSetup
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(365, 221)
        Me.Controls.Add(Me.pnlBang)
        Me.Controls.Add(Me.QueuePanel)
        Me.Controls.Add(Me.pnlTerm)
        Me.Controls.Add(Me.PanelEx1)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "frmProgramSetup"
        Me.Text = "프로그램 설정"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.txtCheckTerm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTerm.ResumeLayout(False)
        Me.pnlTerm.PerformLayout()
        Me.pnlBang.ResumeLayout(False)
        Me.pnlBang.PerformLayout()
        Me.QueuePanel.ResumeLayout(False)
        Me.QueuePanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblTerm As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCheckTerm As DevComponents.Editors.IntegerInput
    Friend WithEvents pnlTerm As System.Windows.Forms.Panel
    Friend WithEvents pnlBang As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ChkAuto As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbBang As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents QueuePanel As System.Windows.Forms.Panel
    Friend WithEvents HoldPatientsCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CompletedPatientsCheckBox As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblQRCode As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkQRCode As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
