<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class N88_char
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.radDecimal = New System.Windows.Forms.RadioButton
        Me.radHexaDecimal = New System.Windows.Forms.RadioButton
        Me.cdlFileSave = New System.Windows.Forms.SaveFileDialog
        Me.cdlFileOpen = New System.Windows.Forms.OpenFileDialog
        Me.radMonocrome = New System.Windows.Forms.RadioButton
        Me.pnlColor = New System.Windows.Forms.Panel
        Me.radColor = New System.Windows.Forms.RadioButton
        Me.pnlNumber = New System.Windows.Forms.Panel
        Me.picConv = New System.Windows.Forms.PictureBox
        Me.btnFinish = New System.Windows.Forms.Button
        Me.btnImageSave = New System.Windows.Forms.Button
        Me.btnLoad = New System.Windows.Forms.Button
        Me.grpInput = New System.Windows.Forms.GroupBox
        Me.btnImageDraw = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtData = New System.Windows.Forms.TextBox
        Me.lblData = New System.Windows.Forms.Label
        Me.lstData = New System.Windows.Forms.ListBox
        Me.grpGET = New System.Windows.Forms.GroupBox
        Me.grpKPLOAD = New System.Windows.Forms.GroupBox
        Me.btnPatternDataClear = New System.Windows.Forms.Button
        Me.btnPatternDataSave = New System.Windows.Forms.Button
        Me.btnPatternDataLoad = New System.Windows.Forms.Button
        Me.picPattern = New System.Windows.Forms.PictureBox
        Me.btnPatternSave = New System.Windows.Forms.Button
        Me.btnPatternDraw = New System.Windows.Forms.Button
        Me.txtData16 = New System.Windows.Forms.TextBox
        Me.lblData16 = New System.Windows.Forms.Label
        Me.txtData15 = New System.Windows.Forms.TextBox
        Me.lblData15 = New System.Windows.Forms.Label
        Me.txtData14 = New System.Windows.Forms.TextBox
        Me.lblData14 = New System.Windows.Forms.Label
        Me.txtData13 = New System.Windows.Forms.TextBox
        Me.lblData13 = New System.Windows.Forms.Label
        Me.txtData12 = New System.Windows.Forms.TextBox
        Me.lblData12 = New System.Windows.Forms.Label
        Me.txtData11 = New System.Windows.Forms.TextBox
        Me.lblData11 = New System.Windows.Forms.Label
        Me.txtData10 = New System.Windows.Forms.TextBox
        Me.lblData10 = New System.Windows.Forms.Label
        Me.txtData09 = New System.Windows.Forms.TextBox
        Me.lblData09 = New System.Windows.Forms.Label
        Me.txtData08 = New System.Windows.Forms.TextBox
        Me.lblData08 = New System.Windows.Forms.Label
        Me.txtData07 = New System.Windows.Forms.TextBox
        Me.lblData07 = New System.Windows.Forms.Label
        Me.txtData06 = New System.Windows.Forms.TextBox
        Me.lblData06 = New System.Windows.Forms.Label
        Me.txtData05 = New System.Windows.Forms.TextBox
        Me.lblData05 = New System.Windows.Forms.Label
        Me.txtData04 = New System.Windows.Forms.TextBox
        Me.lblData04 = New System.Windows.Forms.Label
        Me.txtData03 = New System.Windows.Forms.TextBox
        Me.lblData03 = New System.Windows.Forms.Label
        Me.txtData02 = New System.Windows.Forms.TextBox
        Me.lblData02 = New System.Windows.Forms.Label
        Me.txtData01 = New System.Windows.Forms.TextBox
        Me.lblData01 = New System.Windows.Forms.Label
        Me.grpCondition = New System.Windows.Forms.GroupBox
        Me.picForeColor = New System.Windows.Forms.PictureBox
        Me.picBackColor = New System.Windows.Forms.PictureBox
        Me.lblBackColor = New System.Windows.Forms.Label
        Me.lblForeColor = New System.Windows.Forms.Label
        Me.cdlColor = New System.Windows.Forms.ColorDialog
        Me.pnlColor.SuspendLayout()
        Me.pnlNumber.SuspendLayout()
        CType(Me.picConv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInput.SuspendLayout()
        Me.grpGET.SuspendLayout()
        Me.grpKPLOAD.SuspendLayout()
        CType(Me.picPattern, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCondition.SuspendLayout()
        CType(Me.picForeColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'radDecimal
        '
        Me.radDecimal.BackColor = System.Drawing.Color.White
        Me.radDecimal.Checked = True
        Me.radDecimal.Cursor = System.Windows.Forms.Cursors.Default
        Me.radDecimal.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radDecimal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radDecimal.Location = New System.Drawing.Point(24, 6)
        Me.radDecimal.Name = "radDecimal"
        Me.radDecimal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.radDecimal.Size = New System.Drawing.Size(67, 15)
        Me.radDecimal.TabIndex = 0
        Me.radDecimal.TabStop = True
        Me.radDecimal.Text = "10進数"
        Me.radDecimal.UseVisualStyleBackColor = False
        '
        'radHexaDecimal
        '
        Me.radHexaDecimal.BackColor = System.Drawing.Color.White
        Me.radHexaDecimal.Cursor = System.Windows.Forms.Cursors.Default
        Me.radHexaDecimal.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radHexaDecimal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radHexaDecimal.Location = New System.Drawing.Point(100, 6)
        Me.radHexaDecimal.Name = "radHexaDecimal"
        Me.radHexaDecimal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.radHexaDecimal.Size = New System.Drawing.Size(76, 15)
        Me.radHexaDecimal.TabIndex = 1
        Me.radHexaDecimal.TabStop = True
        Me.radHexaDecimal.Text = "16進数"
        Me.radHexaDecimal.UseVisualStyleBackColor = False
        '
        'radMonocrome
        '
        Me.radMonocrome.BackColor = System.Drawing.Color.White
        Me.radMonocrome.Cursor = System.Windows.Forms.Cursors.Default
        Me.radMonocrome.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radMonocrome.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radMonocrome.Location = New System.Drawing.Point(100, 6)
        Me.radMonocrome.Name = "radMonocrome"
        Me.radMonocrome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.radMonocrome.Size = New System.Drawing.Size(76, 15)
        Me.radMonocrome.TabIndex = 1
        Me.radMonocrome.TabStop = True
        Me.radMonocrome.Text = "モノクロ"
        Me.radMonocrome.UseVisualStyleBackColor = False
        '
        'pnlColor
        '
        Me.pnlColor.BackColor = System.Drawing.SystemColors.Window
        Me.pnlColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlColor.Controls.Add(Me.radMonocrome)
        Me.pnlColor.Controls.Add(Me.radColor)
        Me.pnlColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnlColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.pnlColor.Location = New System.Drawing.Point(22, 20)
        Me.pnlColor.Name = "pnlColor"
        Me.pnlColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pnlColor.Size = New System.Drawing.Size(195, 26)
        Me.pnlColor.TabIndex = 1
        Me.pnlColor.TabStop = True
        '
        'radColor
        '
        Me.radColor.BackColor = System.Drawing.Color.White
        Me.radColor.Checked = True
        Me.radColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.radColor.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.radColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radColor.Location = New System.Drawing.Point(24, 6)
        Me.radColor.Name = "radColor"
        Me.radColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.radColor.Size = New System.Drawing.Size(67, 15)
        Me.radColor.TabIndex = 0
        Me.radColor.TabStop = True
        Me.radColor.Text = "カラー"
        Me.radColor.UseVisualStyleBackColor = False
        '
        'pnlNumber
        '
        Me.pnlNumber.BackColor = System.Drawing.SystemColors.Window
        Me.pnlNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNumber.Controls.Add(Me.radDecimal)
        Me.pnlNumber.Controls.Add(Me.radHexaDecimal)
        Me.pnlNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnlNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.pnlNumber.Location = New System.Drawing.Point(229, 20)
        Me.pnlNumber.Name = "pnlNumber"
        Me.pnlNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pnlNumber.Size = New System.Drawing.Size(195, 26)
        Me.pnlNumber.TabIndex = 2
        Me.pnlNumber.TabStop = True
        '
        'picConv
        '
        Me.picConv.BackColor = System.Drawing.Color.Black
        Me.picConv.Cursor = System.Windows.Forms.Cursors.Default
        Me.picConv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picConv.Location = New System.Drawing.Point(33, 193)
        Me.picConv.Name = "picConv"
        Me.picConv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picConv.Size = New System.Drawing.Size(128, 128)
        Me.picConv.TabIndex = 11
        Me.picConv.TabStop = False
        '
        'btnFinish
        '
        Me.btnFinish.BackColor = System.Drawing.SystemColors.Control
        Me.btnFinish.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnFinish.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFinish.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFinish.Location = New System.Drawing.Point(20, 399)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnFinish.Size = New System.Drawing.Size(154, 29)
        Me.btnFinish.TabIndex = 7
        Me.btnFinish.Text = "終了(&X)"
        Me.btnFinish.UseVisualStyleBackColor = False
        '
        'btnImageSave
        '
        Me.btnImageSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnImageSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnImageSave.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnImageSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnImageSave.Location = New System.Drawing.Point(20, 364)
        Me.btnImageSave.Name = "btnImageSave"
        Me.btnImageSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnImageSave.Size = New System.Drawing.Size(154, 29)
        Me.btnImageSave.TabIndex = 6
        Me.btnImageSave.Text = "画像保存(&R)"
        Me.btnImageSave.UseVisualStyleBackColor = False
        '
        'btnLoad
        '
        Me.btnLoad.BackColor = System.Drawing.SystemColors.Control
        Me.btnLoad.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnLoad.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLoad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnLoad.Location = New System.Drawing.Point(20, 82)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnLoad.Size = New System.Drawing.Size(154, 29)
        Me.btnLoad.TabIndex = 2
        Me.btnLoad.Text = "データ読込(&L)"
        Me.btnLoad.UseVisualStyleBackColor = False
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.btnImageDraw)
        Me.grpInput.Controls.Add(Me.btnClear)
        Me.grpInput.Controls.Add(Me.btnSave)
        Me.grpInput.Controls.Add(Me.btnFinish)
        Me.grpInput.Controls.Add(Me.txtData)
        Me.grpInput.Controls.Add(Me.picConv)
        Me.grpInput.Controls.Add(Me.btnImageSave)
        Me.grpInput.Controls.Add(Me.lblData)
        Me.grpInput.Controls.Add(Me.btnLoad)
        Me.grpInput.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpInput.Location = New System.Drawing.Point(19, 28)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(195, 451)
        Me.grpInput.TabIndex = 0
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "入力"
        '
        'btnImageDraw
        '
        Me.btnImageDraw.BackColor = System.Drawing.SystemColors.Control
        Me.btnImageDraw.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnImageDraw.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnImageDraw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnImageDraw.Location = New System.Drawing.Point(20, 329)
        Me.btnImageDraw.Name = "btnImageDraw"
        Me.btnImageDraw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnImageDraw.Size = New System.Drawing.Size(154, 29)
        Me.btnImageDraw.TabIndex = 5
        Me.btnImageDraw.Text = "画像作成(&M)"
        Me.btnImageDraw.UseVisualStyleBackColor = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnClear.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnClear.Location = New System.Drawing.Point(20, 157)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClear.Size = New System.Drawing.Size(154, 29)
        Me.btnClear.TabIndex = 4
        Me.btnClear.Text = "データ消去(&C)"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnSave.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSave.Location = New System.Drawing.Point(20, 118)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSave.Size = New System.Drawing.Size(154, 29)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "データ保存(&S)"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'txtData
        '
        Me.txtData.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData.Location = New System.Drawing.Point(94, 36)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(82, 23)
        Me.txtData.TabIndex = 0
        Me.txtData.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData.Location = New System.Drawing.Point(19, 39)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(59, 16)
        Me.lblData.TabIndex = 1
        Me.lblData.Text = "データ"
        '
        'lstData
        '
        Me.lstData.FormattingEnabled = True
        Me.lstData.Location = New System.Drawing.Point(231, 33)
        Me.lstData.Name = "lstData"
        Me.lstData.Size = New System.Drawing.Size(108, 446)
        Me.lstData.TabIndex = 3
        '
        'grpGET
        '
        Me.grpGET.Controls.Add(Me.lstData)
        Me.grpGET.Controls.Add(Me.grpInput)
        Me.grpGET.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpGET.Location = New System.Drawing.Point(12, 85)
        Me.grpGET.Name = "grpGET"
        Me.grpGET.Size = New System.Drawing.Size(354, 497)
        Me.grpGET.TabIndex = 4
        Me.grpGET.TabStop = False
        Me.grpGET.Text = "GET@"
        '
        'grpKPLOAD
        '
        Me.grpKPLOAD.Controls.Add(Me.btnPatternDataClear)
        Me.grpKPLOAD.Controls.Add(Me.btnPatternDataSave)
        Me.grpKPLOAD.Controls.Add(Me.btnPatternDataLoad)
        Me.grpKPLOAD.Controls.Add(Me.picPattern)
        Me.grpKPLOAD.Controls.Add(Me.btnPatternSave)
        Me.grpKPLOAD.Controls.Add(Me.btnPatternDraw)
        Me.grpKPLOAD.Controls.Add(Me.txtData16)
        Me.grpKPLOAD.Controls.Add(Me.lblData16)
        Me.grpKPLOAD.Controls.Add(Me.txtData15)
        Me.grpKPLOAD.Controls.Add(Me.lblData15)
        Me.grpKPLOAD.Controls.Add(Me.txtData14)
        Me.grpKPLOAD.Controls.Add(Me.lblData14)
        Me.grpKPLOAD.Controls.Add(Me.txtData13)
        Me.grpKPLOAD.Controls.Add(Me.lblData13)
        Me.grpKPLOAD.Controls.Add(Me.txtData12)
        Me.grpKPLOAD.Controls.Add(Me.lblData12)
        Me.grpKPLOAD.Controls.Add(Me.txtData11)
        Me.grpKPLOAD.Controls.Add(Me.lblData11)
        Me.grpKPLOAD.Controls.Add(Me.txtData10)
        Me.grpKPLOAD.Controls.Add(Me.lblData10)
        Me.grpKPLOAD.Controls.Add(Me.txtData09)
        Me.grpKPLOAD.Controls.Add(Me.lblData09)
        Me.grpKPLOAD.Controls.Add(Me.txtData08)
        Me.grpKPLOAD.Controls.Add(Me.lblData08)
        Me.grpKPLOAD.Controls.Add(Me.txtData07)
        Me.grpKPLOAD.Controls.Add(Me.lblData07)
        Me.grpKPLOAD.Controls.Add(Me.txtData06)
        Me.grpKPLOAD.Controls.Add(Me.lblData06)
        Me.grpKPLOAD.Controls.Add(Me.txtData05)
        Me.grpKPLOAD.Controls.Add(Me.lblData05)
        Me.grpKPLOAD.Controls.Add(Me.txtData04)
        Me.grpKPLOAD.Controls.Add(Me.lblData04)
        Me.grpKPLOAD.Controls.Add(Me.txtData03)
        Me.grpKPLOAD.Controls.Add(Me.lblData03)
        Me.grpKPLOAD.Controls.Add(Me.txtData02)
        Me.grpKPLOAD.Controls.Add(Me.lblData02)
        Me.grpKPLOAD.Controls.Add(Me.txtData01)
        Me.grpKPLOAD.Controls.Add(Me.lblData01)
        Me.grpKPLOAD.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpKPLOAD.Location = New System.Drawing.Point(383, 85)
        Me.grpKPLOAD.Name = "grpKPLOAD"
        Me.grpKPLOAD.Size = New System.Drawing.Size(331, 497)
        Me.grpKPLOAD.TabIndex = 5
        Me.grpKPLOAD.TabStop = False
        Me.grpKPLOAD.Text = "KPLOAD"
        '
        'btnPatternDataClear
        '
        Me.btnPatternDataClear.BackColor = System.Drawing.SystemColors.Control
        Me.btnPatternDataClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPatternDataClear.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPatternDataClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPatternDataClear.Location = New System.Drawing.Point(159, 185)
        Me.btnPatternDataClear.Name = "btnPatternDataClear"
        Me.btnPatternDataClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnPatternDataClear.Size = New System.Drawing.Size(154, 29)
        Me.btnPatternDataClear.TabIndex = 39
        Me.btnPatternDataClear.Text = "データ消去(&C)"
        Me.btnPatternDataClear.UseVisualStyleBackColor = False
        '
        'btnPatternDataSave
        '
        Me.btnPatternDataSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnPatternDataSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPatternDataSave.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPatternDataSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPatternDataSave.Location = New System.Drawing.Point(159, 146)
        Me.btnPatternDataSave.Name = "btnPatternDataSave"
        Me.btnPatternDataSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnPatternDataSave.Size = New System.Drawing.Size(154, 29)
        Me.btnPatternDataSave.TabIndex = 38
        Me.btnPatternDataSave.Text = "データ保存(&S)"
        Me.btnPatternDataSave.UseVisualStyleBackColor = False
        '
        'btnPatternDataLoad
        '
        Me.btnPatternDataLoad.BackColor = System.Drawing.SystemColors.Control
        Me.btnPatternDataLoad.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPatternDataLoad.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPatternDataLoad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPatternDataLoad.Location = New System.Drawing.Point(159, 110)
        Me.btnPatternDataLoad.Name = "btnPatternDataLoad"
        Me.btnPatternDataLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnPatternDataLoad.Size = New System.Drawing.Size(154, 29)
        Me.btnPatternDataLoad.TabIndex = 37
        Me.btnPatternDataLoad.Text = "データ読込(&L)"
        Me.btnPatternDataLoad.UseVisualStyleBackColor = False
        '
        'picPattern
        '
        Me.picPattern.BackColor = System.Drawing.Color.Black
        Me.picPattern.Cursor = System.Windows.Forms.Cursors.Default
        Me.picPattern.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picPattern.Location = New System.Drawing.Point(223, 274)
        Me.picPattern.Name = "picPattern"
        Me.picPattern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picPattern.Size = New System.Drawing.Size(16, 16)
        Me.picPattern.TabIndex = 36
        Me.picPattern.TabStop = False
        '
        'btnPatternSave
        '
        Me.btnPatternSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnPatternSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPatternSave.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPatternSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPatternSave.Location = New System.Drawing.Point(159, 399)
        Me.btnPatternSave.Name = "btnPatternSave"
        Me.btnPatternSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnPatternSave.Size = New System.Drawing.Size(154, 29)
        Me.btnPatternSave.TabIndex = 35
        Me.btnPatternSave.Text = "外字保存(&O)"
        Me.btnPatternSave.UseVisualStyleBackColor = False
        '
        'btnPatternDraw
        '
        Me.btnPatternDraw.BackColor = System.Drawing.SystemColors.Control
        Me.btnPatternDraw.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnPatternDraw.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPatternDraw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPatternDraw.Location = New System.Drawing.Point(159, 357)
        Me.btnPatternDraw.Name = "btnPatternDraw"
        Me.btnPatternDraw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnPatternDraw.Size = New System.Drawing.Size(154, 29)
        Me.btnPatternDraw.TabIndex = 34
        Me.btnPatternDraw.Text = "外字作成(&P)"
        Me.btnPatternDraw.UseVisualStyleBackColor = False
        '
        'txtData16
        '
        Me.txtData16.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData16.Location = New System.Drawing.Point(59, 460)
        Me.txtData16.Name = "txtData16"
        Me.txtData16.Size = New System.Drawing.Size(82, 23)
        Me.txtData16.TabIndex = 32
        Me.txtData16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData16
        '
        Me.lblData16.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData16.Location = New System.Drawing.Point(23, 463)
        Me.lblData16.Name = "lblData16"
        Me.lblData16.Size = New System.Drawing.Size(29, 16)
        Me.lblData16.TabIndex = 33
        Me.lblData16.Text = "16"
        Me.lblData16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData15
        '
        Me.txtData15.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData15.Location = New System.Drawing.Point(59, 431)
        Me.txtData15.Name = "txtData15"
        Me.txtData15.Size = New System.Drawing.Size(82, 23)
        Me.txtData15.TabIndex = 30
        Me.txtData15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData15
        '
        Me.lblData15.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData15.Location = New System.Drawing.Point(23, 434)
        Me.lblData15.Name = "lblData15"
        Me.lblData15.Size = New System.Drawing.Size(29, 16)
        Me.lblData15.TabIndex = 31
        Me.lblData15.Text = "15"
        Me.lblData15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData14
        '
        Me.txtData14.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData14.Location = New System.Drawing.Point(59, 402)
        Me.txtData14.Name = "txtData14"
        Me.txtData14.Size = New System.Drawing.Size(82, 23)
        Me.txtData14.TabIndex = 28
        Me.txtData14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData14
        '
        Me.lblData14.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData14.Location = New System.Drawing.Point(23, 405)
        Me.lblData14.Name = "lblData14"
        Me.lblData14.Size = New System.Drawing.Size(29, 16)
        Me.lblData14.TabIndex = 29
        Me.lblData14.Text = "14"
        Me.lblData14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData13
        '
        Me.txtData13.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData13.Location = New System.Drawing.Point(59, 373)
        Me.txtData13.Name = "txtData13"
        Me.txtData13.Size = New System.Drawing.Size(82, 23)
        Me.txtData13.TabIndex = 26
        Me.txtData13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData13
        '
        Me.lblData13.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData13.Location = New System.Drawing.Point(23, 376)
        Me.lblData13.Name = "lblData13"
        Me.lblData13.Size = New System.Drawing.Size(29, 16)
        Me.lblData13.TabIndex = 27
        Me.lblData13.Text = "13"
        Me.lblData13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData12
        '
        Me.txtData12.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData12.Location = New System.Drawing.Point(59, 344)
        Me.txtData12.Name = "txtData12"
        Me.txtData12.Size = New System.Drawing.Size(82, 23)
        Me.txtData12.TabIndex = 24
        Me.txtData12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData12
        '
        Me.lblData12.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData12.Location = New System.Drawing.Point(23, 347)
        Me.lblData12.Name = "lblData12"
        Me.lblData12.Size = New System.Drawing.Size(29, 16)
        Me.lblData12.TabIndex = 25
        Me.lblData12.Text = "12"
        Me.lblData12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData11
        '
        Me.txtData11.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData11.Location = New System.Drawing.Point(59, 315)
        Me.txtData11.Name = "txtData11"
        Me.txtData11.Size = New System.Drawing.Size(82, 23)
        Me.txtData11.TabIndex = 22
        Me.txtData11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData11
        '
        Me.lblData11.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData11.Location = New System.Drawing.Point(23, 318)
        Me.lblData11.Name = "lblData11"
        Me.lblData11.Size = New System.Drawing.Size(29, 16)
        Me.lblData11.TabIndex = 23
        Me.lblData11.Text = "11"
        Me.lblData11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData10
        '
        Me.txtData10.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData10.Location = New System.Drawing.Point(59, 286)
        Me.txtData10.Name = "txtData10"
        Me.txtData10.Size = New System.Drawing.Size(82, 23)
        Me.txtData10.TabIndex = 20
        Me.txtData10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData10
        '
        Me.lblData10.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData10.Location = New System.Drawing.Point(23, 289)
        Me.lblData10.Name = "lblData10"
        Me.lblData10.Size = New System.Drawing.Size(29, 16)
        Me.lblData10.TabIndex = 21
        Me.lblData10.Text = "10"
        Me.lblData10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData09
        '
        Me.txtData09.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData09.Location = New System.Drawing.Point(59, 257)
        Me.txtData09.Name = "txtData09"
        Me.txtData09.Size = New System.Drawing.Size(82, 23)
        Me.txtData09.TabIndex = 18
        Me.txtData09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData09
        '
        Me.lblData09.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData09.Location = New System.Drawing.Point(23, 260)
        Me.lblData09.Name = "lblData09"
        Me.lblData09.Size = New System.Drawing.Size(29, 16)
        Me.lblData09.TabIndex = 19
        Me.lblData09.Text = "9"
        Me.lblData09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData08
        '
        Me.txtData08.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData08.Location = New System.Drawing.Point(59, 228)
        Me.txtData08.Name = "txtData08"
        Me.txtData08.Size = New System.Drawing.Size(82, 23)
        Me.txtData08.TabIndex = 16
        Me.txtData08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData08
        '
        Me.lblData08.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData08.Location = New System.Drawing.Point(23, 231)
        Me.lblData08.Name = "lblData08"
        Me.lblData08.Size = New System.Drawing.Size(29, 16)
        Me.lblData08.TabIndex = 17
        Me.lblData08.Text = "8"
        Me.lblData08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData07
        '
        Me.txtData07.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData07.Location = New System.Drawing.Point(59, 199)
        Me.txtData07.Name = "txtData07"
        Me.txtData07.Size = New System.Drawing.Size(82, 23)
        Me.txtData07.TabIndex = 14
        Me.txtData07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData07
        '
        Me.lblData07.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData07.Location = New System.Drawing.Point(23, 202)
        Me.lblData07.Name = "lblData07"
        Me.lblData07.Size = New System.Drawing.Size(29, 16)
        Me.lblData07.TabIndex = 15
        Me.lblData07.Text = "7"
        Me.lblData07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData06
        '
        Me.txtData06.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData06.Location = New System.Drawing.Point(59, 170)
        Me.txtData06.Name = "txtData06"
        Me.txtData06.Size = New System.Drawing.Size(82, 23)
        Me.txtData06.TabIndex = 12
        Me.txtData06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData06
        '
        Me.lblData06.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData06.Location = New System.Drawing.Point(23, 173)
        Me.lblData06.Name = "lblData06"
        Me.lblData06.Size = New System.Drawing.Size(29, 16)
        Me.lblData06.TabIndex = 13
        Me.lblData06.Text = "6"
        Me.lblData06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData05
        '
        Me.txtData05.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData05.Location = New System.Drawing.Point(59, 141)
        Me.txtData05.Name = "txtData05"
        Me.txtData05.Size = New System.Drawing.Size(82, 23)
        Me.txtData05.TabIndex = 10
        Me.txtData05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData05
        '
        Me.lblData05.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData05.Location = New System.Drawing.Point(23, 144)
        Me.lblData05.Name = "lblData05"
        Me.lblData05.Size = New System.Drawing.Size(29, 16)
        Me.lblData05.TabIndex = 11
        Me.lblData05.Text = "5"
        Me.lblData05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData04
        '
        Me.txtData04.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData04.Location = New System.Drawing.Point(59, 112)
        Me.txtData04.Name = "txtData04"
        Me.txtData04.Size = New System.Drawing.Size(82, 23)
        Me.txtData04.TabIndex = 8
        Me.txtData04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData04
        '
        Me.lblData04.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData04.Location = New System.Drawing.Point(23, 115)
        Me.lblData04.Name = "lblData04"
        Me.lblData04.Size = New System.Drawing.Size(29, 16)
        Me.lblData04.TabIndex = 9
        Me.lblData04.Text = "4"
        Me.lblData04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData03
        '
        Me.txtData03.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData03.Location = New System.Drawing.Point(59, 83)
        Me.txtData03.Name = "txtData03"
        Me.txtData03.Size = New System.Drawing.Size(82, 23)
        Me.txtData03.TabIndex = 6
        Me.txtData03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData03
        '
        Me.lblData03.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData03.Location = New System.Drawing.Point(23, 86)
        Me.lblData03.Name = "lblData03"
        Me.lblData03.Size = New System.Drawing.Size(29, 16)
        Me.lblData03.TabIndex = 7
        Me.lblData03.Text = "3"
        Me.lblData03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData02
        '
        Me.txtData02.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData02.Location = New System.Drawing.Point(59, 54)
        Me.txtData02.Name = "txtData02"
        Me.txtData02.Size = New System.Drawing.Size(82, 23)
        Me.txtData02.TabIndex = 4
        Me.txtData02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData02
        '
        Me.lblData02.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData02.Location = New System.Drawing.Point(23, 57)
        Me.lblData02.Name = "lblData02"
        Me.lblData02.Size = New System.Drawing.Size(29, 16)
        Me.lblData02.TabIndex = 5
        Me.lblData02.Text = "2"
        Me.lblData02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtData01
        '
        Me.txtData01.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData01.Location = New System.Drawing.Point(59, 25)
        Me.txtData01.Name = "txtData01"
        Me.txtData01.Size = New System.Drawing.Size(82, 23)
        Me.txtData01.TabIndex = 2
        Me.txtData01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblData01
        '
        Me.lblData01.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblData01.Location = New System.Drawing.Point(23, 28)
        Me.lblData01.Name = "lblData01"
        Me.lblData01.Size = New System.Drawing.Size(29, 16)
        Me.lblData01.TabIndex = 3
        Me.lblData01.Text = "1"
        Me.lblData01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpCondition
        '
        Me.grpCondition.Controls.Add(Me.picForeColor)
        Me.grpCondition.Controls.Add(Me.picBackColor)
        Me.grpCondition.Controls.Add(Me.lblBackColor)
        Me.grpCondition.Controls.Add(Me.lblForeColor)
        Me.grpCondition.Controls.Add(Me.pnlColor)
        Me.grpCondition.Controls.Add(Me.pnlNumber)
        Me.grpCondition.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpCondition.Location = New System.Drawing.Point(12, 14)
        Me.grpCondition.Name = "grpCondition"
        Me.grpCondition.Size = New System.Drawing.Size(701, 57)
        Me.grpCondition.TabIndex = 6
        Me.grpCondition.TabStop = False
        Me.grpCondition.Text = "CONDITION"
        '
        'picForeColor
        '
        Me.picForeColor.BackColor = System.Drawing.Color.White
        Me.picForeColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picForeColor.Location = New System.Drawing.Point(635, 19)
        Me.picForeColor.Name = "picForeColor"
        Me.picForeColor.Size = New System.Drawing.Size(35, 27)
        Me.picForeColor.TabIndex = 6
        Me.picForeColor.TabStop = False
        '
        'picBackColor
        '
        Me.picBackColor.BackColor = System.Drawing.Color.Black
        Me.picBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBackColor.Location = New System.Drawing.Point(518, 19)
        Me.picBackColor.Name = "picBackColor"
        Me.picBackColor.Size = New System.Drawing.Size(35, 27)
        Me.picBackColor.TabIndex = 5
        Me.picBackColor.TabStop = False
        '
        'lblBackColor
        '
        Me.lblBackColor.AutoSize = True
        Me.lblBackColor.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBackColor.Location = New System.Drawing.Point(453, 24)
        Me.lblBackColor.Name = "lblBackColor"
        Me.lblBackColor.Size = New System.Drawing.Size(59, 16)
        Me.lblBackColor.TabIndex = 4
        Me.lblBackColor.Text = "背景色"
        '
        'lblForeColor
        '
        Me.lblForeColor.AutoSize = True
        Me.lblForeColor.Font = New System.Drawing.Font("ＭＳ 明朝", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblForeColor.Location = New System.Drawing.Point(570, 24)
        Me.lblForeColor.Name = "lblForeColor"
        Me.lblForeColor.Size = New System.Drawing.Size(59, 16)
        Me.lblForeColor.TabIndex = 3
        Me.lblForeColor.Text = "前景色"
        '
        'N88_char
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 638)
        Me.Controls.Add(Me.grpCondition)
        Me.Controls.Add(Me.grpKPLOAD)
        Me.Controls.Add(Me.grpGET)
        Me.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "N88_char"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "N88画像変換（GET@ & KPLOAD）"
        Me.pnlColor.ResumeLayout(False)
        Me.pnlNumber.ResumeLayout(False)
        CType(Me.picConv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInput.ResumeLayout(False)
        Me.grpInput.PerformLayout()
        Me.grpGET.ResumeLayout(False)
        Me.grpKPLOAD.ResumeLayout(False)
        Me.grpKPLOAD.PerformLayout()
        CType(Me.picPattern, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCondition.ResumeLayout(False)
        Me.grpCondition.PerformLayout()
        CType(Me.picForeColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBackColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents radDecimal As System.Windows.Forms.RadioButton
    Public WithEvents radHexaDecimal As System.Windows.Forms.RadioButton
    Public WithEvents cdlFileSave As System.Windows.Forms.SaveFileDialog
    Public WithEvents cdlFileOpen As System.Windows.Forms.OpenFileDialog
    Public WithEvents radMonocrome As System.Windows.Forms.RadioButton
    Public WithEvents pnlColor As System.Windows.Forms.Panel
    Public WithEvents radColor As System.Windows.Forms.RadioButton
    Public WithEvents pnlNumber As System.Windows.Forms.Panel
    Public WithEvents picConv As System.Windows.Forms.PictureBox
    Public WithEvents btnFinish As System.Windows.Forms.Button
    Public WithEvents btnImageSave As System.Windows.Forms.Button
    Public WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents grpInput As System.Windows.Forms.GroupBox
    Friend WithEvents txtData As System.Windows.Forms.TextBox
    Friend WithEvents lblData As System.Windows.Forms.Label
    Public WithEvents btnClear As System.Windows.Forms.Button
    Public WithEvents btnSave As System.Windows.Forms.Button
    Public WithEvents btnImageDraw As System.Windows.Forms.Button
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents grpGET As System.Windows.Forms.GroupBox
    Friend WithEvents grpKPLOAD As System.Windows.Forms.GroupBox
    Friend WithEvents grpCondition As System.Windows.Forms.GroupBox
    Friend WithEvents picForeColor As System.Windows.Forms.PictureBox
    Friend WithEvents picBackColor As System.Windows.Forms.PictureBox
    Friend WithEvents lblBackColor As System.Windows.Forms.Label
    Friend WithEvents lblForeColor As System.Windows.Forms.Label
    Friend WithEvents cdlColor As System.Windows.Forms.ColorDialog
    Friend WithEvents txtData01 As System.Windows.Forms.TextBox
    Friend WithEvents lblData01 As System.Windows.Forms.Label
    Friend WithEvents txtData16 As System.Windows.Forms.TextBox
    Friend WithEvents lblData16 As System.Windows.Forms.Label
    Friend WithEvents txtData15 As System.Windows.Forms.TextBox
    Friend WithEvents lblData15 As System.Windows.Forms.Label
    Friend WithEvents txtData14 As System.Windows.Forms.TextBox
    Friend WithEvents lblData14 As System.Windows.Forms.Label
    Friend WithEvents txtData13 As System.Windows.Forms.TextBox
    Friend WithEvents lblData13 As System.Windows.Forms.Label
    Friend WithEvents txtData12 As System.Windows.Forms.TextBox
    Friend WithEvents lblData12 As System.Windows.Forms.Label
    Friend WithEvents txtData11 As System.Windows.Forms.TextBox
    Friend WithEvents lblData11 As System.Windows.Forms.Label
    Friend WithEvents txtData10 As System.Windows.Forms.TextBox
    Friend WithEvents lblData10 As System.Windows.Forms.Label
    Friend WithEvents txtData09 As System.Windows.Forms.TextBox
    Friend WithEvents lblData09 As System.Windows.Forms.Label
    Friend WithEvents txtData08 As System.Windows.Forms.TextBox
    Friend WithEvents lblData08 As System.Windows.Forms.Label
    Friend WithEvents txtData07 As System.Windows.Forms.TextBox
    Friend WithEvents lblData07 As System.Windows.Forms.Label
    Friend WithEvents txtData06 As System.Windows.Forms.TextBox
    Friend WithEvents lblData06 As System.Windows.Forms.Label
    Friend WithEvents txtData05 As System.Windows.Forms.TextBox
    Friend WithEvents lblData05 As System.Windows.Forms.Label
    Friend WithEvents txtData04 As System.Windows.Forms.TextBox
    Friend WithEvents lblData04 As System.Windows.Forms.Label
    Friend WithEvents txtData03 As System.Windows.Forms.TextBox
    Friend WithEvents lblData03 As System.Windows.Forms.Label
    Friend WithEvents txtData02 As System.Windows.Forms.TextBox
    Friend WithEvents lblData02 As System.Windows.Forms.Label
    Public WithEvents btnPatternSave As System.Windows.Forms.Button
    Public WithEvents btnPatternDraw As System.Windows.Forms.Button
    Public WithEvents picPattern As System.Windows.Forms.PictureBox
    Public WithEvents btnPatternDataClear As System.Windows.Forms.Button
    Public WithEvents btnPatternDataSave As System.Windows.Forms.Button
    Public WithEvents btnPatternDataLoad As System.Windows.Forms.Button

End Class
