<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnCompute = New System.Windows.Forms.Button
        Me.lblPermissible = New System.Windows.Forms.Label
        Me.txtSpacing = New System.Windows.Forms.TextBox
        Me.lblSpacing = New System.Windows.Forms.Label
        Me.GB2 = New System.Windows.Forms.GroupBox
        Me.cbo5 = New System.Windows.Forms.ComboBox
        Me.cbo4 = New System.Windows.Forms.ComboBox
        Me.cbo3 = New System.Windows.Forms.ComboBox
        Me.cbo22 = New System.Windows.Forms.ComboBox
        Me.cbo21 = New System.Windows.Forms.ComboBox
        Me.cboWear = New System.Windows.Forms.ComboBox
        Me.lblWear = New System.Windows.Forms.Label
        Me.txtG = New System.Windows.Forms.TextBox
        Me.lblG = New System.Windows.Forms.Label
        Me.lblRailCond = New System.Windows.Forms.Label
        Me.GB1 = New System.Windows.Forms.GroupBox
        Me.RB2 = New System.Windows.Forms.RadioButton
        Me.RB1 = New System.Windows.Forms.RadioButton
        Me.txtV = New System.Windows.Forms.TextBox
        Me.txtSec = New System.Windows.Forms.TextBox
        Me.lblSec = New System.Windows.Forms.Label
        Me.lblHeading = New System.Windows.Forms.Label
        Me.Grid1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GB3 = New System.Windows.Forms.GroupBox
        Me.btnOver = New System.Windows.Forms.Button
        Me.btnEnter = New System.Windows.Forms.Button
        Me.txtAL = New System.Windows.Forms.TextBox
        Me.txtAS = New System.Windows.Forms.TextBox
        Me.txtAN = New System.Windows.Forms.TextBox
        Me.txtStock = New System.Windows.Forms.TextBox
        Me.lblStock = New System.Windows.Forms.Label
        Me.cbo6 = New System.Windows.Forms.ComboBox
        Me.lblV = New System.Windows.Forms.Label
        Me.btnSf = New System.Windows.Forms.Button
        Me.txtSF = New System.Windows.Forms.TextBox
        Me.lblCaution = New System.Windows.Forms.Label
        Me.txtIF1 = New System.Windows.Forms.TextBox
        Me.txtV1 = New System.Windows.Forms.TextBox
        Me.lblStr = New System.Windows.Forms.Label
        Me.PDG1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblstr5 = New System.Windows.Forms.Label
        Me.lblstr4 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtstrF15 = New System.Windows.Forms.TextBox
        Me.txtstrH15 = New System.Windows.Forms.TextBox
        Me.txtstrF14 = New System.Windows.Forms.TextBox
        Me.txtstrH14 = New System.Windows.Forms.TextBox
        Me.txtStrF13 = New System.Windows.Forms.TextBox
        Me.txtStrH13 = New System.Windows.Forms.TextBox
        Me.txtStrF12 = New System.Windows.Forms.TextBox
        Me.txtStrH12 = New System.Windows.Forms.TextBox
        Me.txtStrF11 = New System.Windows.Forms.TextBox
        Me.txtStrH11 = New System.Windows.Forms.TextBox
        Me.lblHF2 = New System.Windows.Forms.Label
        Me.lblStr3 = New System.Windows.Forms.Label
        Me.lblStr2 = New System.Windows.Forms.Label
        Me.lblStr1 = New System.Windows.Forms.Label
        Me.GB2.SuspendLayout()
        Me.GB1.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(615, 591)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(96, 34)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Location = New System.Drawing.Point(615, 549)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(96, 36)
        Me.btnPrint.TabIndex = 15
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.ForeColor = System.Drawing.Color.Black
        Me.btnReset.Location = New System.Drawing.Point(615, 506)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(96, 37)
        Me.btnReset.TabIndex = 16
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnCompute
        '
        Me.btnCompute.Enabled = False
        Me.btnCompute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompute.ForeColor = System.Drawing.Color.Black
        Me.btnCompute.Location = New System.Drawing.Point(615, 469)
        Me.btnCompute.Name = "btnCompute"
        Me.btnCompute.Size = New System.Drawing.Size(96, 34)
        Me.btnCompute.TabIndex = 14
        Me.btnCompute.Text = "Compute"
        Me.btnCompute.UseVisualStyleBackColor = True
        '
        'lblPermissible
        '
        Me.lblPermissible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPermissible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPermissible.ForeColor = System.Drawing.Color.Blue
        Me.lblPermissible.Location = New System.Drawing.Point(22, 381)
        Me.lblPermissible.Name = "lblPermissible"
        Me.lblPermissible.Size = New System.Drawing.Size(240, 78)
        Me.lblPermissible.TabIndex = 58
        Me.lblPermissible.Text = resources.GetString("lblPermissible.Text")
        '
        'txtSpacing
        '
        Me.txtSpacing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSpacing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpacing.Location = New System.Drawing.Point(475, 144)
        Me.txtSpacing.Name = "txtSpacing"
        Me.txtSpacing.Size = New System.Drawing.Size(49, 22)
        Me.txtSpacing.TabIndex = 3
        Me.txtSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSpacing
        '
        Me.lblSpacing.AutoSize = True
        Me.lblSpacing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpacing.ForeColor = System.Drawing.Color.Black
        Me.lblSpacing.Location = New System.Drawing.Point(285, 146)
        Me.lblSpacing.Name = "lblSpacing"
        Me.lblSpacing.Size = New System.Drawing.Size(184, 16)
        Me.lblSpacing.TabIndex = 57
        Me.lblSpacing.Text = "Sleeper Spacing in cms ?"
        '
        'GB2
        '
        Me.GB2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.GB2.Controls.Add(Me.cbo5)
        Me.GB2.Controls.Add(Me.cbo4)
        Me.GB2.Controls.Add(Me.cbo3)
        Me.GB2.Controls.Add(Me.cbo22)
        Me.GB2.Controls.Add(Me.cbo21)
        Me.GB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB2.Location = New System.Drawing.Point(6, 310)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(518, 68)
        Me.GB2.TabIndex = 12
        Me.GB2.TabStop = False
        Me.GB2.Text = "Rail Section            Track Type         UTS of Rails             Sleeper Ty" & _
            "pe"
        '
        'cbo5
        '
        Me.cbo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo5.FormattingEnabled = True
        Me.cbo5.Items.AddRange(New Object() {"2.Concrete 1540 per km", "3.Concrete 1660 per km", "1.Wooden/Metal"})
        Me.cbo5.Location = New System.Drawing.Point(328, 30)
        Me.cbo5.Name = "cbo5"
        Me.cbo5.Size = New System.Drawing.Size(179, 24)
        Me.cbo5.TabIndex = 3
        Me.cbo5.Text = "1.Wooden/Metal"
        '
        'cbo4
        '
        Me.cbo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo4.FormattingEnabled = True
        Me.cbo4.Items.AddRange(New Object() {"90", "72", "90"})
        Me.cbo4.Location = New System.Drawing.Point(242, 30)
        Me.cbo4.Name = "cbo4"
        Me.cbo4.Size = New System.Drawing.Size(63, 24)
        Me.cbo4.TabIndex = 2
        Me.cbo4.Text = "90"
        '
        'cbo3
        '
        Me.cbo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo3.FormattingEnabled = True
        Me.cbo3.Items.AddRange(New Object() {"SWR", "FREE", "LWR"})
        Me.cbo3.Location = New System.Drawing.Point(151, 30)
        Me.cbo3.Name = "cbo3"
        Me.cbo3.Size = New System.Drawing.Size(70, 24)
        Me.cbo3.TabIndex = 1
        Me.cbo3.Text = "LWR"
        '
        'cbo22
        '
        Me.cbo22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbo22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo22.FormattingEnabled = True
        Me.cbo22.Items.AddRange(New Object() {"75R", "60R", "90R"})
        Me.cbo22.Location = New System.Drawing.Point(21, 30)
        Me.cbo22.Name = "cbo22"
        Me.cbo22.Size = New System.Drawing.Size(107, 24)
        Me.cbo22.TabIndex = 0
        Me.cbo22.Text = "Rail Section"
        Me.cbo22.Visible = False
        '
        'cbo21
        '
        Me.cbo21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbo21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo21.FormattingEnabled = True
        Me.cbo21.Items.AddRange(New Object() {"60Kg", "52Kg", "90R"})
        Me.cbo21.Location = New System.Drawing.Point(20, 30)
        Me.cbo21.Name = "cbo21"
        Me.cbo21.Size = New System.Drawing.Size(108, 24)
        Me.cbo21.TabIndex = 17
        Me.cbo21.Text = "Rail Section"
        '
        'cboWear
        '
        Me.cboWear.BackColor = System.Drawing.Color.Yellow
        Me.cboWear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWear.FormattingEnabled = True
        Me.cboWear.Items.AddRange(New Object() {"6", "7", "8", "9", "10"})
        Me.cboWear.Location = New System.Drawing.Point(418, 102)
        Me.cboWear.Name = "cboWear"
        Me.cboWear.Size = New System.Drawing.Size(46, 24)
        Me.cboWear.TabIndex = 6
        Me.cboWear.Text = "6"
        Me.cboWear.Visible = False
        '
        'lblWear
        '
        Me.lblWear.AutoSize = True
        Me.lblWear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWear.ForeColor = System.Drawing.Color.Black
        Me.lblWear.Location = New System.Drawing.Point(392, 83)
        Me.lblWear.Name = "lblWear"
        Me.lblWear.Size = New System.Drawing.Size(127, 16)
        Me.lblWear.TabIndex = 5
        Me.lblWear.Text = "% Wear of Rails?"
        Me.lblWear.Visible = False
        '
        'txtG
        '
        Me.txtG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtG.Location = New System.Drawing.Point(598, 144)
        Me.txtG.Name = "txtG"
        Me.txtG.ReadOnly = True
        Me.txtG.Size = New System.Drawing.Size(136, 22)
        Me.txtG.TabIndex = 53
        Me.txtG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblG
        '
        Me.lblG.AutoSize = True
        Me.lblG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblG.ForeColor = System.Drawing.Color.Black
        Me.lblG.Location = New System.Drawing.Point(530, 146)
        Me.lblG.Name = "lblG"
        Me.lblG.Size = New System.Drawing.Size(66, 16)
        Me.lblG.TabIndex = 52
        Me.lblG.Text = "Gauge ?"
        '
        'lblRailCond
        '
        Me.lblRailCond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRailCond.ForeColor = System.Drawing.Color.Red
        Me.lblRailCond.Location = New System.Drawing.Point(15, 107)
        Me.lblRailCond.Name = "lblRailCond"
        Me.lblRailCond.Size = New System.Drawing.Size(299, 39)
        Me.lblRailCond.TabIndex = 4
        Me.lblRailCond.Text = "Default Railwear is taken as 5% for all calculations, If it is more  then click.." & _
            " HERE.."
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.RB2)
        Me.GB1.Controls.Add(Me.RB1)
        Me.GB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.Location = New System.Drawing.Point(543, 76)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(168, 50)
        Me.GB1.TabIndex = 1
        Me.GB1.TabStop = False
        Me.GB1.Text = "Gauge ?"
        '
        'RB2
        '
        Me.RB2.AutoSize = True
        Me.RB2.ForeColor = System.Drawing.Color.Black
        Me.RB2.Location = New System.Drawing.Point(84, 21)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(49, 20)
        Me.RB2.TabIndex = 1
        Me.RB2.TabStop = True
        Me.RB2.Text = "MG"
        Me.RB2.UseVisualStyleBackColor = True
        '
        'RB1
        '
        Me.RB1.AutoSize = True
        Me.RB1.ForeColor = System.Drawing.Color.Black
        Me.RB1.Location = New System.Drawing.Point(19, 21)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(47, 20)
        Me.RB1.TabIndex = 0
        Me.RB1.TabStop = True
        Me.RB1.Text = "BG"
        Me.RB1.UseVisualStyleBackColor = True
        '
        'txtV
        '
        Me.txtV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV.ForeColor = System.Drawing.Color.Red
        Me.txtV.Location = New System.Drawing.Point(222, 174)
        Me.txtV.Name = "txtV"
        Me.txtV.Size = New System.Drawing.Size(49, 22)
        Me.txtV.TabIndex = 7
        Me.txtV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSec
        '
        Me.txtSec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSec.Location = New System.Drawing.Point(97, 79)
        Me.txtSec.Name = "txtSec"
        Me.txtSec.Size = New System.Drawing.Size(136, 22)
        Me.txtSec.TabIndex = 0
        Me.txtSec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSec
        '
        Me.lblSec.AutoSize = True
        Me.lblSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSec.ForeColor = System.Drawing.Color.Black
        Me.lblSec.Location = New System.Drawing.Point(27, 82)
        Me.lblSec.Name = "lblSec"
        Me.lblSec.Size = New System.Drawing.Size(64, 16)
        Me.lblSec.TabIndex = 46
        Me.lblSec.Text = "Section "
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHeading.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(176, 9)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(415, 46)
        Me.lblHeading.TabIndex = 47
        Me.lblHeading.Text = "                       Rail Stress Calculations                                      by Double Track Modulus Method"
        '
        'Grid1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Grid1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.Grid1.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.Grid1.GridColor = System.Drawing.Color.Black
        Me.Grid1.Location = New System.Drawing.Point(520, 212)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.RowHeadersVisible = False
        Me.Grid1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.Grid1.Size = New System.Drawing.Size(200, 53)
        Me.Grid1.TabIndex = 13
        '
        'Column1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1.HeaderText = "Wheel No."
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 45
        '
        'Column2
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column2.HeaderText = "Axle Load"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 45
        '
        'Column3
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column3.HeaderText = "Distance from Axle No. 1 in cms"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 110
        '
        'GB3
        '
        Me.GB3.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.GB3.Controls.Add(Me.btnOver)
        Me.GB3.Controls.Add(Me.btnEnter)
        Me.GB3.Controls.Add(Me.txtAL)
        Me.GB3.Controls.Add(Me.txtAS)
        Me.GB3.Controls.Add(Me.txtAN)
        Me.GB3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB3.Location = New System.Drawing.Point(22, 204)
        Me.GB3.Name = "GB3"
        Me.GB3.Size = New System.Drawing.Size(477, 61)
        Me.GB3.TabIndex = 11
        Me.GB3.TabStop = False
        Me.GB3.Text = "    Axle No         Axle Load      Axle Spacing (cms) from Axle No 1"
        '
        'btnOver
        '
        Me.btnOver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOver.Location = New System.Drawing.Point(409, 22)
        Me.btnOver.Name = "btnOver"
        Me.btnOver.Size = New System.Drawing.Size(55, 22)
        Me.btnOver.TabIndex = 4
        Me.btnOver.Text = "Over"
        Me.btnOver.UseVisualStyleBackColor = True
        '
        'btnEnter
        '
        Me.btnEnter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.Location = New System.Drawing.Point(333, 22)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(54, 26)
        Me.btnEnter.TabIndex = 3
        Me.btnEnter.Text = "Enter"
        Me.btnEnter.UseVisualStyleBackColor = True
        '
        'txtAL
        '
        Me.txtAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAL.Location = New System.Drawing.Point(109, 22)
        Me.txtAL.Name = "txtAL"
        Me.txtAL.Size = New System.Drawing.Size(50, 22)
        Me.txtAL.TabIndex = 1
        Me.txtAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAS
        '
        Me.txtAS.BackColor = System.Drawing.Color.White
        Me.txtAS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAS.Location = New System.Drawing.Point(224, 22)
        Me.txtAS.Name = "txtAS"
        Me.txtAS.ReadOnly = True
        Me.txtAS.Size = New System.Drawing.Size(68, 20)
        Me.txtAS.TabIndex = 2
        Me.txtAS.Text = "0"
        Me.txtAS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAN
        '
        Me.txtAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAN.Location = New System.Drawing.Point(27, 22)
        Me.txtAN.Name = "txtAN"
        Me.txtAN.ReadOnly = True
        Me.txtAN.Size = New System.Drawing.Size(49, 22)
        Me.txtAN.TabIndex = 0
        Me.txtAN.Text = "1"
        Me.txtAN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStock
        '
        Me.txtStock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStock.Location = New System.Drawing.Point(205, 146)
        Me.txtStock.Name = "txtStock"
        Me.txtStock.Size = New System.Drawing.Size(68, 22)
        Me.txtStock.TabIndex = 2
        Me.txtStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblStock
        '
        Me.lblStock.AutoSize = True
        Me.lblStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStock.ForeColor = System.Drawing.Color.Black
        Me.lblStock.Location = New System.Drawing.Point(25, 146)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(174, 16)
        Me.lblStock.TabIndex = 2
        Me.lblStock.Text = "Name of Rolling Stock ?"
        '
        'cbo6
        '
        Me.cbo6.BackColor = System.Drawing.Color.Yellow
        Me.cbo6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo6.FormattingEnabled = True
        Me.cbo6.Items.AddRange(New Object() {"Bogie Freight Stock", "Coaching Stock", "Diesel/Electric Locos", "Steam Locos"})
        Me.cbo6.Location = New System.Drawing.Point(530, 176)
        Me.cbo6.Name = "cbo6"
        Me.cbo6.Size = New System.Drawing.Size(173, 24)
        Me.cbo6.TabIndex = 10
        Me.cbo6.Text = "Rolling Stock Type"
        Me.cbo6.Visible = False
        '
        'lblV
        '
        Me.lblV.AutoSize = True
        Me.lblV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV.ForeColor = System.Drawing.Color.Black
        Me.lblV.Location = New System.Drawing.Point(81, 176)
        Me.lblV.Name = "lblV"
        Me.lblV.Size = New System.Drawing.Size(135, 16)
        Me.lblV.TabIndex = 74
        Me.lblV.Text = "Speed for Check ?"
        '
        'btnSf
        '
        Me.btnSf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSf.Location = New System.Drawing.Point(300, 175)
        Me.btnSf.Name = "btnSf"
        Me.btnSf.Size = New System.Drawing.Size(171, 23)
        Me.btnSf.TabIndex = 8
        Me.btnSf.Text = "Speed Factor ?"
        Me.btnSf.UseVisualStyleBackColor = True
        '
        'txtSF
        '
        Me.txtSF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSF.Location = New System.Drawing.Point(477, 176)
        Me.txtSF.Name = "txtSF"
        Me.txtSF.Size = New System.Drawing.Size(47, 22)
        Me.txtSF.TabIndex = 9
        Me.txtSF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSF.Visible = False
        '
        'lblCaution
        '
        Me.lblCaution.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaution.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaution.ForeColor = System.Drawing.Color.Blue
        Me.lblCaution.Location = New System.Drawing.Point(254, 675)
        Me.lblCaution.Name = "lblCaution"
        Me.lblCaution.Size = New System.Drawing.Size(288, 49)
        Me.lblCaution.TabIndex = 88
        Me.lblCaution.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIF1
        '
        Me.txtIF1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIF1.Location = New System.Drawing.Point(520, 437)
        Me.txtIF1.Name = "txtIF1"
        Me.txtIF1.ReadOnly = True
        Me.txtIF1.Size = New System.Drawing.Size(52, 22)
        Me.txtIF1.TabIndex = 77
        Me.txtIF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV1
        '
        Me.txtV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV1.Location = New System.Drawing.Point(447, 437)
        Me.txtV1.Name = "txtV1"
        Me.txtV1.ReadOnly = True
        Me.txtV1.Size = New System.Drawing.Size(52, 22)
        Me.txtV1.TabIndex = 76
        Me.txtV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblStr
        '
        Me.lblStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStr.ForeColor = System.Drawing.Color.Black
        Me.lblStr.Location = New System.Drawing.Point(398, 400)
        Me.lblStr.Name = "lblStr"
        Me.lblStr.Size = New System.Drawing.Size(268, 34)
        Me.lblStr.TabIndex = 75
        Me.lblStr.Text = "Calculated Stresses (Kg/sqmm)  at a Speed of (km/hr) and impact factor of-"
        '
        'PDG1
        '
        Me.PDG1.UseEXDialog = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'lblTime
        '
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Black
        Me.lblTime.Location = New System.Drawing.Point(611, 25)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(100, 35)
        Me.lblTime.TabIndex = 89
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblstr5
        '
        Me.lblstr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstr5.ForeColor = System.Drawing.Color.Red
        Me.lblstr5.Location = New System.Drawing.Point(88, 598)
        Me.lblstr5.Name = "lblstr5"
        Me.lblstr5.Size = New System.Drawing.Size(335, 33)
        Me.lblstr5.TabIndex = 123
        Me.lblstr5.Text = "Combined Maximum Stresses (Cosidering overall effect of Compressive and Tensile s" & _
            "tresses)"
        Me.lblstr5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblstr4
        '
        Me.lblstr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstr4.ForeColor = System.Drawing.Color.Black
        Me.lblstr4.Location = New System.Drawing.Point(48, 565)
        Me.lblstr4.Name = "lblstr4"
        Me.lblstr4.Size = New System.Drawing.Size(375, 33)
        Me.lblstr4.TabIndex = 122
        Me.lblstr4.Text = "Bending stress due to Lateral deflection by Flange Force"
        Me.lblstr4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtstrF15)
        Me.Panel2.Controls.Add(Me.txtstrH15)
        Me.Panel2.Controls.Add(Me.txtstrF14)
        Me.Panel2.Controls.Add(Me.txtstrH14)
        Me.Panel2.Controls.Add(Me.txtStrF13)
        Me.Panel2.Controls.Add(Me.txtStrH13)
        Me.Panel2.Controls.Add(Me.txtStrF12)
        Me.Panel2.Controls.Add(Me.txtStrH12)
        Me.Panel2.Controls.Add(Me.txtStrF11)
        Me.Panel2.Controls.Add(Me.txtStrH11)
        Me.Panel2.Controls.Add(Me.lblHF2)
        Me.Panel2.Location = New System.Drawing.Point(432, 467)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(159, 189)
        Me.Panel2.TabIndex = 121
        '
        'txtstrF15
        '
        Me.txtstrF15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrF15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrF15.Location = New System.Drawing.Point(87, 140)
        Me.txtstrF15.Name = "txtstrF15"
        Me.txtstrF15.ReadOnly = True
        Me.txtstrF15.Size = New System.Drawing.Size(52, 22)
        Me.txtstrF15.TabIndex = 118
        Me.txtstrF15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtstrH15
        '
        Me.txtstrH15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrH15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrH15.Location = New System.Drawing.Point(14, 138)
        Me.txtstrH15.Name = "txtstrH15"
        Me.txtstrH15.ReadOnly = True
        Me.txtstrH15.Size = New System.Drawing.Size(52, 22)
        Me.txtstrH15.TabIndex = 117
        Me.txtstrH15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtstrF14
        '
        Me.txtstrF14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrF14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrF14.Location = New System.Drawing.Point(87, 112)
        Me.txtstrF14.Name = "txtstrF14"
        Me.txtstrF14.ReadOnly = True
        Me.txtstrF14.Size = New System.Drawing.Size(52, 22)
        Me.txtstrF14.TabIndex = 115
        Me.txtstrF14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtstrH14
        '
        Me.txtstrH14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrH14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrH14.Location = New System.Drawing.Point(14, 110)
        Me.txtstrH14.Name = "txtstrH14"
        Me.txtstrH14.ReadOnly = True
        Me.txtstrH14.Size = New System.Drawing.Size(52, 22)
        Me.txtstrH14.TabIndex = 114
        Me.txtstrH14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrF13
        '
        Me.txtStrF13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrF13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrF13.Location = New System.Drawing.Point(87, 84)
        Me.txtStrF13.Name = "txtStrF13"
        Me.txtStrF13.ReadOnly = True
        Me.txtStrF13.Size = New System.Drawing.Size(52, 22)
        Me.txtStrF13.TabIndex = 110
        Me.txtStrF13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrH13
        '
        Me.txtStrH13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrH13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrH13.Location = New System.Drawing.Point(14, 82)
        Me.txtStrH13.Name = "txtStrH13"
        Me.txtStrH13.ReadOnly = True
        Me.txtStrH13.Size = New System.Drawing.Size(52, 22)
        Me.txtStrH13.TabIndex = 109
        Me.txtStrH13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrF12
        '
        Me.txtStrF12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrF12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrF12.Location = New System.Drawing.Point(87, 53)
        Me.txtStrF12.Name = "txtStrF12"
        Me.txtStrF12.ReadOnly = True
        Me.txtStrF12.Size = New System.Drawing.Size(52, 22)
        Me.txtStrF12.TabIndex = 108
        Me.txtStrF12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrH12
        '
        Me.txtStrH12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrH12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrH12.Location = New System.Drawing.Point(14, 51)
        Me.txtStrH12.Name = "txtStrH12"
        Me.txtStrH12.ReadOnly = True
        Me.txtStrH12.Size = New System.Drawing.Size(52, 22)
        Me.txtStrH12.TabIndex = 107
        Me.txtStrH12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrF11
        '
        Me.txtStrF11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrF11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrF11.Location = New System.Drawing.Point(87, 25)
        Me.txtStrF11.Name = "txtStrF11"
        Me.txtStrF11.ReadOnly = True
        Me.txtStrF11.Size = New System.Drawing.Size(52, 22)
        Me.txtStrF11.TabIndex = 106
        Me.txtStrF11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrH11
        '
        Me.txtStrH11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrH11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrH11.Location = New System.Drawing.Point(14, 23)
        Me.txtStrH11.Name = "txtStrH11"
        Me.txtStrH11.ReadOnly = True
        Me.txtStrH11.Size = New System.Drawing.Size(52, 22)
        Me.txtStrH11.TabIndex = 105
        Me.txtStrH11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblHF2
        '
        Me.lblHF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHF2.ForeColor = System.Drawing.Color.Black
        Me.lblHF2.Location = New System.Drawing.Point(27, 1)
        Me.lblHF2.Name = "lblHF2"
        Me.lblHF2.Size = New System.Drawing.Size(112, 19)
        Me.lblHF2.TabIndex = 104
        Me.lblHF2.Text = "Head          Foot"
        '
        'lblStr3
        '
        Me.lblStr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStr3.ForeColor = System.Drawing.Color.Black
        Me.lblStr3.Location = New System.Drawing.Point(85, 535)
        Me.lblStr3.Name = "lblStr3"
        Me.lblStr3.Size = New System.Drawing.Size(338, 33)
        Me.lblStr3.TabIndex = 120
        Me.lblStr3.Text = "Bending stress due to twisting by Flangel Force"
        Me.lblStr3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr2
        '
        Me.lblStr2.AutoSize = True
        Me.lblStr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStr2.ForeColor = System.Drawing.Color.Black
        Me.lblStr2.Location = New System.Drawing.Point(170, 518)
        Me.lblStr2.Name = "lblStr2"
        Me.lblStr2.Size = New System.Drawing.Size(253, 15)
        Me.lblStr2.TabIndex = 119
        Me.lblStr2.Text = "Due to eccentricity of the Vertical Load"
        '
        'lblStr1
        '
        Me.lblStr1.AutoSize = True
        Me.lblStr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStr1.ForeColor = System.Drawing.Color.Black
        Me.lblStr1.Location = New System.Drawing.Point(285, 495)
        Me.lblStr1.Name = "lblStr1"
        Me.lblStr1.Size = New System.Drawing.Size(138, 15)
        Me.lblStr1.TabIndex = 118
        Me.lblStr1.Text = "Under Vertical Load "
        '
        'Form3
        '
        Me.AcceptButton = Me.btnCompute
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(734, 746)
        Me.Controls.Add(Me.lblstr5)
        Me.Controls.Add(Me.lblstr4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblStr3)
        Me.Controls.Add(Me.lblStr2)
        Me.Controls.Add(Me.lblStr1)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblCaution)
        Me.Controls.Add(Me.txtIF1)
        Me.Controls.Add(Me.txtV1)
        Me.Controls.Add(Me.lblStr)
        Me.Controls.Add(Me.txtSF)
        Me.Controls.Add(Me.btnSf)
        Me.Controls.Add(Me.lblV)
        Me.Controls.Add(Me.cbo6)
        Me.Controls.Add(Me.txtStock)
        Me.Controls.Add(Me.lblStock)
        Me.Controls.Add(Me.GB3)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnCompute)
        Me.Controls.Add(Me.lblPermissible)
        Me.Controls.Add(Me.txtSpacing)
        Me.Controls.Add(Me.lblSpacing)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.cboWear)
        Me.Controls.Add(Me.lblWear)
        Me.Controls.Add(Me.txtG)
        Me.Controls.Add(Me.lblG)
        Me.Controls.Add(Me.lblRailCond)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.txtV)
        Me.Controls.Add(Me.txtSec)
        Me.Controls.Add(Me.lblSec)
        Me.Controls.Add(Me.lblHeading)
        Me.Name = "Form3"
        Me.Text = "Calculations For Non standard type Rollong Stock"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GB2.ResumeLayout(False)
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB3.ResumeLayout(False)
        Me.GB3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnCompute As System.Windows.Forms.Button
    Friend WithEvents lblPermissible As System.Windows.Forms.Label
    Friend WithEvents txtSpacing As System.Windows.Forms.TextBox
    Friend WithEvents lblSpacing As System.Windows.Forms.Label
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbo5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo22 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo21 As System.Windows.Forms.ComboBox
    Friend WithEvents cboWear As System.Windows.Forms.ComboBox
    Friend WithEvents lblWear As System.Windows.Forms.Label
    Friend WithEvents txtG As System.Windows.Forms.TextBox
    Friend WithEvents lblG As System.Windows.Forms.Label
    Friend WithEvents lblRailCond As System.Windows.Forms.Label
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtV As System.Windows.Forms.TextBox
    Friend WithEvents txtSec As System.Windows.Forms.TextBox
    Friend WithEvents lblSec As System.Windows.Forms.Label
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents GB3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents txtAL As System.Windows.Forms.TextBox
    Friend WithEvents txtAS As System.Windows.Forms.TextBox
    Friend WithEvents txtAN As System.Windows.Forms.TextBox
    Friend WithEvents txtStock As System.Windows.Forms.TextBox
    Friend WithEvents lblStock As System.Windows.Forms.Label
    Friend WithEvents cbo6 As System.Windows.Forms.ComboBox
    Friend WithEvents lblV As System.Windows.Forms.Label
    Friend WithEvents btnSf As System.Windows.Forms.Button
    Friend WithEvents txtSF As System.Windows.Forms.TextBox
    Friend WithEvents lblCaution As System.Windows.Forms.Label
    Friend WithEvents txtIF1 As System.Windows.Forms.TextBox
    Friend WithEvents txtV1 As System.Windows.Forms.TextBox
    Friend WithEvents lblStr As System.Windows.Forms.Label
    Friend WithEvents btnOver As System.Windows.Forms.Button
    Friend WithEvents PDG1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblstr5 As System.Windows.Forms.Label
    Friend WithEvents lblstr4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtstrF15 As System.Windows.Forms.TextBox
    Friend WithEvents txtstrH15 As System.Windows.Forms.TextBox
    Friend WithEvents txtstrF14 As System.Windows.Forms.TextBox
    Friend WithEvents txtstrH14 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrF13 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrH13 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrF12 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrH12 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrF11 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrH11 As System.Windows.Forms.TextBox
    Friend WithEvents lblHF2 As System.Windows.Forms.Label
    Friend WithEvents lblStr3 As System.Windows.Forms.Label
    Friend WithEvents lblStr2 As System.Windows.Forms.Label
    Friend WithEvents lblStr1 As System.Windows.Forms.Label
End Class
