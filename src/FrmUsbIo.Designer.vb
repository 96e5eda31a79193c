<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FrmUsbIo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdOpen As System.Windows.Forms.Button
    Public WithEvents CmdOutClr As System.Windows.Forms.Button
    Public WithEvents CmdOutTest As System.Windows.Forms.Button
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents _lblOrder_15 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_14 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_13 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_12 As System.Windows.Forms.Label
    Public WithEvents _lblInp_7 As System.Windows.Forms.Label
    Public WithEvents _lblInp_6 As System.Windows.Forms.Label
    Public WithEvents _lblInp_5 As System.Windows.Forms.Label
    Public WithEvents _lblInp_4 As System.Windows.Forms.Label
    Public WithEvents _LblOMsk_3 As System.Windows.Forms.Label
    Public WithEvents _LblOMsk_2 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_11 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_10 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_9 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_8 As System.Windows.Forms.Label
    Public WithEvents _lblInp_3 As System.Windows.Forms.Label
    Public WithEvents _lblInp_2 As System.Windows.Forms.Label
    Public WithEvents _lblInp_1 As System.Windows.Forms.Label
    Public WithEvents _lblInp_0 As System.Windows.Forms.Label
    Public WithEvents _LblOMsk_0 As System.Windows.Forms.Label
    Public WithEvents _LblOMsk_1 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_7 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_6 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_5 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_4 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_3 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_2 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_1 As System.Windows.Forms.Label
    Public WithEvents _lblOut_7 As System.Windows.Forms.Label
    Public WithEvents _lblOut_6 As System.Windows.Forms.Label
    Public WithEvents _lblOut_5 As System.Windows.Forms.Label
    Public WithEvents _lblOut_4 As System.Windows.Forms.Label
    Public WithEvents _lblOut_3 As System.Windows.Forms.Label
    Public WithEvents _lblOut_2 As System.Windows.Forms.Label
    Public WithEvents _lblOut_1 As System.Windows.Forms.Label
    Public WithEvents _lblOrder_0 As System.Windows.Forms.Label
    Public WithEvents _lblOut_0 As System.Windows.Forms.Label
    Public WithEvents LblOMsk As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblInp As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblOrder As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents lblOut As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdOpen = New System.Windows.Forms.Button
        Me.CmdOutClr = New System.Windows.Forms.Button
        Me.CmdOutTest = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me._lblOrder_15 = New System.Windows.Forms.Label
        Me._lblOrder_14 = New System.Windows.Forms.Label
        Me._lblOrder_13 = New System.Windows.Forms.Label
        Me._lblOrder_12 = New System.Windows.Forms.Label
        Me._lblInp_7 = New System.Windows.Forms.Label
        Me._lblInp_6 = New System.Windows.Forms.Label
        Me._lblInp_5 = New System.Windows.Forms.Label
        Me._lblInp_4 = New System.Windows.Forms.Label
        Me._LblOMsk_3 = New System.Windows.Forms.Label
        Me._LblOMsk_2 = New System.Windows.Forms.Label
        Me._lblOrder_11 = New System.Windows.Forms.Label
        Me._lblOrder_10 = New System.Windows.Forms.Label
        Me._lblOrder_9 = New System.Windows.Forms.Label
        Me._lblOrder_8 = New System.Windows.Forms.Label
        Me._lblInp_3 = New System.Windows.Forms.Label
        Me._lblInp_2 = New System.Windows.Forms.Label
        Me._lblInp_1 = New System.Windows.Forms.Label
        Me._lblInp_0 = New System.Windows.Forms.Label
        Me._LblOMsk_0 = New System.Windows.Forms.Label
        Me._LblOMsk_1 = New System.Windows.Forms.Label
        Me._lblOrder_7 = New System.Windows.Forms.Label
        Me._lblOrder_6 = New System.Windows.Forms.Label
        Me._lblOrder_5 = New System.Windows.Forms.Label
        Me._lblOrder_4 = New System.Windows.Forms.Label
        Me._lblOrder_3 = New System.Windows.Forms.Label
        Me._lblOrder_2 = New System.Windows.Forms.Label
        Me._lblOrder_1 = New System.Windows.Forms.Label
        Me._lblOut_7 = New System.Windows.Forms.Label
        Me._lblOut_6 = New System.Windows.Forms.Label
        Me._lblOut_5 = New System.Windows.Forms.Label
        Me._lblOut_4 = New System.Windows.Forms.Label
        Me._lblOut_3 = New System.Windows.Forms.Label
        Me._lblOut_2 = New System.Windows.Forms.Label
        Me._lblOut_1 = New System.Windows.Forms.Label
        Me._lblOrder_0 = New System.Windows.Forms.Label
        Me._lblOut_0 = New System.Windows.Forms.Label
        Me.LblOMsk = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblInp = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblOrder = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblOut = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        CType(Me.LblOMsk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(400, 112)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(81, 25)
        Me.cmdClose.TabIndex = 39
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdOpen
        '
        Me.cmdOpen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpen.Location = New System.Drawing.Point(288, 112)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpen.Size = New System.Drawing.Size(81, 25)
        Me.cmdOpen.TabIndex = 38
        Me.cmdOpen.Text = "Open"
        Me.cmdOpen.UseVisualStyleBackColor = False
        '
        'CmdOutClr
        '
        Me.CmdOutClr.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOutClr.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOutClr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOutClr.Location = New System.Drawing.Point(162, 112)
        Me.CmdOutClr.Name = "CmdOutClr"
        Me.CmdOutClr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdOutClr.Size = New System.Drawing.Size(87, 25)
        Me.CmdOutClr.TabIndex = 37
        Me.CmdOutClr.Text = "All Out Clr"
        Me.CmdOutClr.UseVisualStyleBackColor = False
        '
        'CmdOutTest
        '
        Me.CmdOutTest.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOutTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOutTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOutTest.Location = New System.Drawing.Point(32, 112)
        Me.CmdOutTest.Name = "CmdOutTest"
        Me.CmdOutTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdOutTest.Size = New System.Drawing.Size(109, 25)
        Me.CmdOutTest.TabIndex = 36
        Me.CmdOutTest.Text = "InPort->OutPort"
        Me.CmdOutTest.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 50
        '
        '_lblOrder_15
        '
        Me._lblOrder_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_15, CType(15, Short))
        Me._lblOrder_15.Location = New System.Drawing.Point(384, 80)
        Me._lblOrder_15.Name = "_lblOrder_15"
        Me._lblOrder_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_15.Size = New System.Drawing.Size(17, 9)
        Me._lblOrder_15.TabIndex = 35
        Me._lblOrder_15.Text = "IN 7"
        '
        '_lblOrder_14
        '
        Me._lblOrder_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_14, CType(14, Short))
        Me._lblOrder_14.Location = New System.Drawing.Point(384, 64)
        Me._lblOrder_14.Name = "_lblOrder_14"
        Me._lblOrder_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_14.Size = New System.Drawing.Size(17, 9)
        Me._lblOrder_14.TabIndex = 34
        Me._lblOrder_14.Text = "IN 6"
        '
        '_lblOrder_13
        '
        Me._lblOrder_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_13, CType(13, Short))
        Me._lblOrder_13.Location = New System.Drawing.Point(384, 48)
        Me._lblOrder_13.Name = "_lblOrder_13"
        Me._lblOrder_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_13.Size = New System.Drawing.Size(17, 9)
        Me._lblOrder_13.TabIndex = 33
        Me._lblOrder_13.Text = "IN 5"
        '
        '_lblOrder_12
        '
        Me._lblOrder_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_12, CType(12, Short))
        Me._lblOrder_12.Location = New System.Drawing.Point(384, 32)
        Me._lblOrder_12.Name = "_lblOrder_12"
        Me._lblOrder_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_12.Size = New System.Drawing.Size(17, 9)
        Me._lblOrder_12.TabIndex = 32
        Me._lblOrder_12.Text = "IN 4"
        '
        '_lblInp_7
        '
        Me._lblInp_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblInp_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_7.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_7, CType(7, Short))
        Me._lblInp_7.Location = New System.Drawing.Point(408, 80)
        Me._lblInp_7.Name = "_lblInp_7"
        Me._lblInp_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_7.Size = New System.Drawing.Size(89, 17)
        Me._lblInp_7.TabIndex = 31
        Me._lblInp_7.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblInp_6
        '
        Me._lblInp_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblInp_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_6.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_6, CType(6, Short))
        Me._lblInp_6.Location = New System.Drawing.Point(408, 64)
        Me._lblInp_6.Name = "_lblInp_6"
        Me._lblInp_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_6.Size = New System.Drawing.Size(89, 17)
        Me._lblInp_6.TabIndex = 30
        Me._lblInp_6.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblInp_5
        '
        Me._lblInp_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblInp_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_5.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_5, CType(5, Short))
        Me._lblInp_5.Location = New System.Drawing.Point(408, 48)
        Me._lblInp_5.Name = "_lblInp_5"
        Me._lblInp_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_5.Size = New System.Drawing.Size(89, 17)
        Me._lblInp_5.TabIndex = 29
        Me._lblInp_5.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblInp_4
        '
        Me._lblInp_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblInp_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_4.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_4, CType(4, Short))
        Me._lblInp_4.Location = New System.Drawing.Point(408, 32)
        Me._lblInp_4.Name = "_lblInp_4"
        Me._lblInp_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_4.Size = New System.Drawing.Size(89, 17)
        Me._lblInp_4.TabIndex = 28
        Me._lblInp_4.Text = " 1 1 1 1 1 1 1 1"
        '
        '_LblOMsk_3
        '
        Me._LblOMsk_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._LblOMsk_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblOMsk_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LblOMsk_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOMsk.SetIndex(Me._LblOMsk_3, CType(3, Short))
        Me._LblOMsk_3.Location = New System.Drawing.Point(400, 16)
        Me._LblOMsk_3.Name = "_LblOMsk_3"
        Me._LblOMsk_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblOMsk_3.Size = New System.Drawing.Size(97, 9)
        Me._LblOMsk_3.TabIndex = 27
        Me._LblOMsk_3.Text = "    0  1 2  3 4  5  6  7"
        '
        '_LblOMsk_2
        '
        Me._LblOMsk_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._LblOMsk_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblOMsk_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LblOMsk_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOMsk.SetIndex(Me._LblOMsk_2, CType(2, Short))
        Me._LblOMsk_2.Location = New System.Drawing.Point(280, 16)
        Me._LblOMsk_2.Name = "_LblOMsk_2"
        Me._LblOMsk_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblOMsk_2.Size = New System.Drawing.Size(97, 9)
        Me._LblOMsk_2.TabIndex = 26
        Me._LblOMsk_2.Text = "    0  1 2  3 4  5  6  7"
        '
        '_lblOrder_11
        '
        Me._lblOrder_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_11, CType(11, Short))
        Me._lblOrder_11.Location = New System.Drawing.Point(265, 80)
        Me._lblOrder_11.Name = "_lblOrder_11"
        Me._lblOrder_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_11.Size = New System.Drawing.Size(17, 9)
        Me._lblOrder_11.TabIndex = 25
        Me._lblOrder_11.Text = "IN 3"
        '
        '_lblOrder_10
        '
        Me._lblOrder_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_10, CType(10, Short))
        Me._lblOrder_10.Location = New System.Drawing.Point(265, 64)
        Me._lblOrder_10.Name = "_lblOrder_10"
        Me._lblOrder_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_10.Size = New System.Drawing.Size(17, 9)
        Me._lblOrder_10.TabIndex = 24
        Me._lblOrder_10.Text = "IN 2"
        '
        '_lblOrder_9
        '
        Me._lblOrder_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_9, CType(9, Short))
        Me._lblOrder_9.Location = New System.Drawing.Point(265, 48)
        Me._lblOrder_9.Name = "_lblOrder_9"
        Me._lblOrder_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_9.Size = New System.Drawing.Size(17, 9)
        Me._lblOrder_9.TabIndex = 23
        Me._lblOrder_9.Text = "IN 1"
        '
        '_lblOrder_8
        '
        Me._lblOrder_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_8, CType(8, Short))
        Me._lblOrder_8.Location = New System.Drawing.Point(265, 32)
        Me._lblOrder_8.Name = "_lblOrder_8"
        Me._lblOrder_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_8.Size = New System.Drawing.Size(17, 9)
        Me._lblOrder_8.TabIndex = 22
        Me._lblOrder_8.Text = "IN 0"
        '
        '_lblInp_3
        '
        Me._lblInp_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblInp_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_3.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_3, CType(3, Short))
        Me._lblInp_3.Location = New System.Drawing.Point(288, 80)
        Me._lblInp_3.Name = "_lblInp_3"
        Me._lblInp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_3.Size = New System.Drawing.Size(89, 17)
        Me._lblInp_3.TabIndex = 21
        Me._lblInp_3.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblInp_2
        '
        Me._lblInp_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblInp_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_2.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_2, CType(2, Short))
        Me._lblInp_2.Location = New System.Drawing.Point(288, 64)
        Me._lblInp_2.Name = "_lblInp_2"
        Me._lblInp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_2.Size = New System.Drawing.Size(89, 17)
        Me._lblInp_2.TabIndex = 20
        Me._lblInp_2.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblInp_1
        '
        Me._lblInp_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblInp_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_1.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_1, CType(1, Short))
        Me._lblInp_1.Location = New System.Drawing.Point(288, 48)
        Me._lblInp_1.Name = "_lblInp_1"
        Me._lblInp_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_1.Size = New System.Drawing.Size(89, 17)
        Me._lblInp_1.TabIndex = 19
        Me._lblInp_1.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblInp_0
        '
        Me._lblInp_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblInp_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblInp_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblInp_0.ForeColor = System.Drawing.Color.Cyan
        Me.lblInp.SetIndex(Me._lblInp_0, CType(0, Short))
        Me._lblInp_0.Location = New System.Drawing.Point(288, 32)
        Me._lblInp_0.Name = "_lblInp_0"
        Me._lblInp_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblInp_0.Size = New System.Drawing.Size(89, 17)
        Me._lblInp_0.TabIndex = 18
        Me._lblInp_0.Text = " 1 1 1 1 1 1 1 1"
        '
        '_LblOMsk_0
        '
        Me._LblOMsk_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._LblOMsk_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblOMsk_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LblOMsk_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOMsk.SetIndex(Me._LblOMsk_0, CType(0, Short))
        Me._LblOMsk_0.Location = New System.Drawing.Point(32, 16)
        Me._LblOMsk_0.Name = "_LblOMsk_0"
        Me._LblOMsk_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblOMsk_0.Size = New System.Drawing.Size(97, 9)
        Me._LblOMsk_0.TabIndex = 3
        Me._LblOMsk_0.Text = "    0  1 2  3 4  5  6  7"
        '
        '_LblOMsk_1
        '
        Me._LblOMsk_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._LblOMsk_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblOMsk_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LblOMsk_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblOMsk.SetIndex(Me._LblOMsk_1, CType(1, Short))
        Me._LblOMsk_1.Location = New System.Drawing.Point(160, 16)
        Me._LblOMsk_1.Name = "_LblOMsk_1"
        Me._LblOMsk_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblOMsk_1.Size = New System.Drawing.Size(97, 9)
        Me._LblOMsk_1.TabIndex = 17
        Me._LblOMsk_1.Text = "    0  1 2  3 4  5  6  7"
        '
        '_lblOrder_7
        '
        Me._lblOrder_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_7, CType(7, Short))
        Me._lblOrder_7.Location = New System.Drawing.Point(136, 80)
        Me._lblOrder_7.Name = "_lblOrder_7"
        Me._lblOrder_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_7.Size = New System.Drawing.Size(25, 9)
        Me._lblOrder_7.TabIndex = 16
        Me._lblOrder_7.Text = "OUT7"
        '
        '_lblOrder_6
        '
        Me._lblOrder_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_6, CType(6, Short))
        Me._lblOrder_6.Location = New System.Drawing.Point(136, 64)
        Me._lblOrder_6.Name = "_lblOrder_6"
        Me._lblOrder_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_6.Size = New System.Drawing.Size(25, 9)
        Me._lblOrder_6.TabIndex = 15
        Me._lblOrder_6.Text = "OUT6"
        '
        '_lblOrder_5
        '
        Me._lblOrder_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_5, CType(5, Short))
        Me._lblOrder_5.Location = New System.Drawing.Point(136, 48)
        Me._lblOrder_5.Name = "_lblOrder_5"
        Me._lblOrder_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_5.Size = New System.Drawing.Size(25, 9)
        Me._lblOrder_5.TabIndex = 14
        Me._lblOrder_5.Text = "OUT5"
        '
        '_lblOrder_4
        '
        Me._lblOrder_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_4, CType(4, Short))
        Me._lblOrder_4.Location = New System.Drawing.Point(136, 32)
        Me._lblOrder_4.Name = "_lblOrder_4"
        Me._lblOrder_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_4.Size = New System.Drawing.Size(25, 9)
        Me._lblOrder_4.TabIndex = 13
        Me._lblOrder_4.Text = "OUT4"
        '
        '_lblOrder_3
        '
        Me._lblOrder_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_3, CType(3, Short))
        Me._lblOrder_3.Location = New System.Drawing.Point(8, 80)
        Me._lblOrder_3.Name = "_lblOrder_3"
        Me._lblOrder_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_3.Size = New System.Drawing.Size(25, 9)
        Me._lblOrder_3.TabIndex = 12
        Me._lblOrder_3.Text = "OUT3"
        '
        '_lblOrder_2
        '
        Me._lblOrder_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_2, CType(2, Short))
        Me._lblOrder_2.Location = New System.Drawing.Point(8, 64)
        Me._lblOrder_2.Name = "_lblOrder_2"
        Me._lblOrder_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_2.Size = New System.Drawing.Size(25, 9)
        Me._lblOrder_2.TabIndex = 11
        Me._lblOrder_2.Text = "OUT2"
        '
        '_lblOrder_1
        '
        Me._lblOrder_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_1, CType(1, Short))
        Me._lblOrder_1.Location = New System.Drawing.Point(8, 48)
        Me._lblOrder_1.Name = "_lblOrder_1"
        Me._lblOrder_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_1.Size = New System.Drawing.Size(25, 9)
        Me._lblOrder_1.TabIndex = 10
        Me._lblOrder_1.Text = "OUT1"
        '
        '_lblOut_7
        '
        Me._lblOut_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblOut_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_7.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_7, CType(7, Short))
        Me._lblOut_7.Location = New System.Drawing.Point(168, 80)
        Me._lblOut_7.Name = "_lblOut_7"
        Me._lblOut_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_7.Size = New System.Drawing.Size(89, 17)
        Me._lblOut_7.TabIndex = 9
        Me._lblOut_7.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblOut_6
        '
        Me._lblOut_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblOut_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_6.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_6, CType(6, Short))
        Me._lblOut_6.Location = New System.Drawing.Point(168, 64)
        Me._lblOut_6.Name = "_lblOut_6"
        Me._lblOut_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_6.Size = New System.Drawing.Size(89, 17)
        Me._lblOut_6.TabIndex = 8
        Me._lblOut_6.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblOut_5
        '
        Me._lblOut_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblOut_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_5.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_5, CType(5, Short))
        Me._lblOut_5.Location = New System.Drawing.Point(168, 48)
        Me._lblOut_5.Name = "_lblOut_5"
        Me._lblOut_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_5.Size = New System.Drawing.Size(89, 17)
        Me._lblOut_5.TabIndex = 7
        Me._lblOut_5.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblOut_4
        '
        Me._lblOut_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblOut_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_4.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_4, CType(4, Short))
        Me._lblOut_4.Location = New System.Drawing.Point(168, 32)
        Me._lblOut_4.Name = "_lblOut_4"
        Me._lblOut_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_4.Size = New System.Drawing.Size(89, 17)
        Me._lblOut_4.TabIndex = 6
        Me._lblOut_4.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblOut_3
        '
        Me._lblOut_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblOut_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_3.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_3, CType(3, Short))
        Me._lblOut_3.Location = New System.Drawing.Point(40, 80)
        Me._lblOut_3.Name = "_lblOut_3"
        Me._lblOut_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_3.Size = New System.Drawing.Size(89, 17)
        Me._lblOut_3.TabIndex = 5
        Me._lblOut_3.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblOut_2
        '
        Me._lblOut_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblOut_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_2.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_2, CType(2, Short))
        Me._lblOut_2.Location = New System.Drawing.Point(40, 64)
        Me._lblOut_2.Name = "_lblOut_2"
        Me._lblOut_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_2.Size = New System.Drawing.Size(89, 17)
        Me._lblOut_2.TabIndex = 4
        Me._lblOut_2.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblOut_1
        '
        Me._lblOut_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblOut_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_1.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_1, CType(1, Short))
        Me._lblOut_1.Location = New System.Drawing.Point(40, 48)
        Me._lblOut_1.Name = "_lblOut_1"
        Me._lblOut_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_1.Size = New System.Drawing.Size(89, 17)
        Me._lblOut_1.TabIndex = 2
        Me._lblOut_1.Text = " 1 1 1 1 1 1 1 1"
        '
        '_lblOrder_0
        '
        Me._lblOrder_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblOrder_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOrder_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblOrder_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrder.SetIndex(Me._lblOrder_0, CType(0, Short))
        Me._lblOrder_0.Location = New System.Drawing.Point(8, 32)
        Me._lblOrder_0.Name = "_lblOrder_0"
        Me._lblOrder_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOrder_0.Size = New System.Drawing.Size(25, 9)
        Me._lblOrder_0.TabIndex = 1
        Me._lblOrder_0.Text = "OUT0"
        '
        '_lblOut_0
        '
        Me._lblOut_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblOut_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblOut_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblOut_0.ForeColor = System.Drawing.Color.Yellow
        Me.lblOut.SetIndex(Me._lblOut_0, CType(0, Short))
        Me._lblOut_0.Location = New System.Drawing.Point(40, 32)
        Me._lblOut_0.Name = "_lblOut_0"
        Me._lblOut_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblOut_0.Size = New System.Drawing.Size(89, 17)
        Me._lblOut_0.TabIndex = 0
        Me._lblOut_0.Text = " 1 1 1 1 1 1 1 1"
        '
        'FrmUsbIo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(507, 156)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOpen)
        Me.Controls.Add(Me.CmdOutClr)
        Me.Controls.Add(Me.CmdOutTest)
        Me.Controls.Add(Me._lblOrder_15)
        Me.Controls.Add(Me._lblOrder_14)
        Me.Controls.Add(Me._lblOrder_13)
        Me.Controls.Add(Me._lblOrder_12)
        Me.Controls.Add(Me._lblInp_7)
        Me.Controls.Add(Me._lblInp_6)
        Me.Controls.Add(Me._lblInp_5)
        Me.Controls.Add(Me._lblInp_4)
        Me.Controls.Add(Me._LblOMsk_3)
        Me.Controls.Add(Me._LblOMsk_2)
        Me.Controls.Add(Me._lblOrder_11)
        Me.Controls.Add(Me._lblOrder_10)
        Me.Controls.Add(Me._lblOrder_9)
        Me.Controls.Add(Me._lblOrder_8)
        Me.Controls.Add(Me._lblInp_3)
        Me.Controls.Add(Me._lblInp_2)
        Me.Controls.Add(Me._lblInp_1)
        Me.Controls.Add(Me._lblInp_0)
        Me.Controls.Add(Me._LblOMsk_0)
        Me.Controls.Add(Me._LblOMsk_1)
        Me.Controls.Add(Me._lblOrder_7)
        Me.Controls.Add(Me._lblOrder_6)
        Me.Controls.Add(Me._lblOrder_5)
        Me.Controls.Add(Me._lblOrder_4)
        Me.Controls.Add(Me._lblOrder_3)
        Me.Controls.Add(Me._lblOrder_2)
        Me.Controls.Add(Me._lblOrder_1)
        Me.Controls.Add(Me._lblOut_7)
        Me.Controls.Add(Me._lblOut_6)
        Me.Controls.Add(Me._lblOut_5)
        Me.Controls.Add(Me._lblOut_4)
        Me.Controls.Add(Me._lblOut_3)
        Me.Controls.Add(Me._lblOut_2)
        Me.Controls.Add(Me._lblOut_1)
        Me.Controls.Add(Me._lblOrder_0)
        Me.Controls.Add(Me._lblOut_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Location = New System.Drawing.Point(11, 30)
        Me.MaximizeBox = False
        Me.Name = "FrmUsbIo"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "UsbIom"
        CType(Me.LblOMsk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
