<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.lblHeading = New System.Windows.Forms.Label
        Me.lblSec = New System.Windows.Forms.Label
        Me.txtSec = New System.Windows.Forms.TextBox
        Me.txtV = New System.Windows.Forms.TextBox
        Me.lblV = New System.Windows.Forms.Label
        Me.GB1 = New System.Windows.Forms.GroupBox
        Me.RB2 = New System.Windows.Forms.RadioButton
        Me.RB1 = New System.Windows.Forms.RadioButton
        Me.lblRailCond = New System.Windows.Forms.Label
        Me.txtG = New System.Windows.Forms.TextBox
        Me.lblG = New System.Windows.Forms.Label
        Me.txtBOXN = New System.Windows.Forms.TextBox
        Me.lblBOXN = New System.Windows.Forms.Label
        Me.lblRS = New System.Windows.Forms.Label
        Me.cboRSB = New System.Windows.Forms.ComboBox
        Me.cboRSM = New System.Windows.Forms.ComboBox
        Me.cboWear = New System.Windows.Forms.ComboBox
        Me.lblWear = New System.Windows.Forms.Label
        Me.GB2 = New System.Windows.Forms.GroupBox
        Me.cbo5 = New System.Windows.Forms.ComboBox
        Me.cbo4 = New System.Windows.Forms.ComboBox
        Me.cbo3 = New System.Windows.Forms.ComboBox
        Me.cbo22 = New System.Windows.Forms.ComboBox
        Me.cbo21 = New System.Windows.Forms.ComboBox
        Me.txtSpacing = New System.Windows.Forms.TextBox
        Me.lblSpacing = New System.Windows.Forms.Label
        Me.lblPermissible = New System.Windows.Forms.Label
        Me.lblStr = New System.Windows.Forms.Label
        Me.txtV2 = New System.Windows.Forms.TextBox
        Me.txtIF2 = New System.Windows.Forms.TextBox
        Me.lblStr1 = New System.Windows.Forms.Label
        Me.lblStr2 = New System.Windows.Forms.Label
        Me.lblStr3 = New System.Windows.Forms.Label
        Me.btnCompute = New System.Windows.Forms.Button
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblCaution = New System.Windows.Forms.Label
        Me.PDG1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblTime = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtstrF15 = New System.Windows.Forms.TextBox
        Me.txtstrH15 = New System.Windows.Forms.TextBox
        Me.txtstrF14 = New System.Windows.Forms.TextBox
        Me.txtstrH14 = New System.Windows.Forms.TextBox
        Me.txtstrF13 = New System.Windows.Forms.TextBox
        Me.txtstrF12 = New System.Windows.Forms.TextBox
        Me.txtStrF11 = New System.Windows.Forms.TextBox
        Me.txtStrH13 = New System.Windows.Forms.TextBox
        Me.txtStrH12 = New System.Windows.Forms.TextBox
        Me.txtStrH11 = New System.Windows.Forms.TextBox
        Me.lblHF1 = New System.Windows.Forms.Label
        Me.txtIF1 = New System.Windows.Forms.TextBox
        Me.txtV1 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtstrF25 = New System.Windows.Forms.TextBox
        Me.txtstrH25 = New System.Windows.Forms.TextBox
        Me.txtstrF24 = New System.Windows.Forms.TextBox
        Me.txtstrH24 = New System.Windows.Forms.TextBox
        Me.txtStrF23 = New System.Windows.Forms.TextBox
        Me.txtStrH23 = New System.Windows.Forms.TextBox
        Me.txtStrF22 = New System.Windows.Forms.TextBox
        Me.txtStrH22 = New System.Windows.Forms.TextBox
        Me.txtStrF21 = New System.Windows.Forms.TextBox
        Me.txtStrH21 = New System.Windows.Forms.TextBox
        Me.lblHF2 = New System.Windows.Forms.Label
        Me.lblstr4 = New System.Windows.Forms.Label
        Me.lblstr5 = New System.Windows.Forms.Label
        Me.GB1.SuspendLayout()
        Me.GB2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHeading.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.Location = New System.Drawing.Point(137, 9)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(415, 46)
        Me.lblHeading.TabIndex = 0
        Me.lblHeading.Text = "                       Rail Stress Calculations                " & _
            "                      by Double Track Modulus Method"
        '
        'lblSec
        '
        Me.lblSec.AutoSize = True
        Me.lblSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSec.ForeColor = System.Drawing.Color.Black
        Me.lblSec.Location = New System.Drawing.Point(34, 82)
        Me.lblSec.Name = "lblSec"
        Me.lblSec.Size = New System.Drawing.Size(64, 16)
        Me.lblSec.TabIndex = 0
        Me.lblSec.Text = "Section "
        '
        'txtSec
        '
        Me.txtSec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSec.Location = New System.Drawing.Point(104, 79)
        Me.txtSec.Name = "txtSec"
        Me.txtSec.Size = New System.Drawing.Size(136, 22)
        Me.txtSec.TabIndex = 0
        Me.txtSec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV
        '
        Me.txtV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV.ForeColor = System.Drawing.Color.Red
        Me.txtV.Location = New System.Drawing.Point(601, 76)
        Me.txtV.Name = "txtV"
        Me.txtV.Size = New System.Drawing.Size(49, 22)
        Me.txtV.TabIndex = 2
        Me.txtV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblV
        '
        Me.lblV.AutoSize = True
        Me.lblV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV.ForeColor = System.Drawing.Color.Black
        Me.lblV.Location = New System.Drawing.Point(460, 79)
        Me.lblV.Name = "lblV"
        Me.lblV.Size = New System.Drawing.Size(135, 16)
        Me.lblV.TabIndex = 3
        Me.lblV.Text = "Speed for Check ?"
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.RB2)
        Me.GB1.Controls.Add(Me.RB1)
        Me.GB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB1.Location = New System.Drawing.Point(265, 76)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(160, 50)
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
        'lblRailCond
        '
        Me.lblRailCond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRailCond.ForeColor = System.Drawing.Color.Red
        Me.lblRailCond.Location = New System.Drawing.Point(12, 137)
        Me.lblRailCond.Name = "lblRailCond"
        Me.lblRailCond.Size = New System.Drawing.Size(299, 39)
        Me.lblRailCond.TabIndex = 6
        Me.lblRailCond.Text = "Default Railwear is taken as 5% for all calculations, If it is more  then click.." & _
            ". HERE.."
        '
        'txtG
        '
        Me.txtG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtG.Location = New System.Drawing.Point(514, 104)
        Me.txtG.Name = "txtG"
        Me.txtG.ReadOnly = True
        Me.txtG.Size = New System.Drawing.Size(136, 22)
        Me.txtG.TabIndex = 8
        Me.txtG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblG
        '
        Me.lblG.AutoSize = True
        Me.lblG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblG.ForeColor = System.Drawing.Color.Black
        Me.lblG.Location = New System.Drawing.Point(444, 107)
        Me.lblG.Name = "lblG"
        Me.lblG.Size = New System.Drawing.Size(66, 16)
        Me.lblG.TabIndex = 7
        Me.lblG.Text = "Gauge ?"
        '
        'txtBOXN
        '
        Me.txtBOXN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBOXN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBOXN.Location = New System.Drawing.Point(661, 161)
        Me.txtBOXN.Name = "txtBOXN"
        Me.txtBOXN.ReadOnly = True
        Me.txtBOXN.Size = New System.Drawing.Size(52, 22)
        Me.txtBOXN.TabIndex = 10
        Me.txtBOXN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtBOXN.Visible = False
        '
        'lblBOXN
        '
        Me.lblBOXN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBOXN.ForeColor = System.Drawing.Color.Black
        Me.lblBOXN.Location = New System.Drawing.Point(512, 159)
        Me.lblBOXN.Name = "lblBOXN"
        Me.lblBOXN.Size = New System.Drawing.Size(144, 36)
        Me.lblBOXN.TabIndex = 9
        Me.lblBOXN.Text = "Axle Load of BOXN wagons in t ?"
        Me.lblBOXN.Visible = False
        '
        'lblRS
        '
        Me.lblRS.AutoSize = True
        Me.lblRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRS.ForeColor = System.Drawing.Color.Black
        Me.lblRS.Location = New System.Drawing.Point(304, 140)
        Me.lblRS.Name = "lblRS"
        Me.lblRS.Size = New System.Drawing.Size(152, 16)
        Me.lblRS.TabIndex = 11
        Me.lblRS.Text = "Rolling Stock Type ?"
        '
        'cboRSB
        '
        Me.cboRSB.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cboRSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRSB.FormattingEnabled = True
        Me.cboRSB.Items.AddRange(New Object() {"BOB", "BOBS/BOBS", "BOX/BOXC", "BOXN", "BRN/BRH", "ICF", "IRS", "LHB", "WAG1", "WAG2", "WAG3", "WAG4", "WAG5", "WAG6A", "WAG6B", "WAG6C", "WAG7(20.5t axle load)", "WAG7(22t axle load)", "WAG9", "WAG9H", "WAM4", "WAP1", "WAP4", "WAP5", "WAP6", "WAP7", "WDG4", "WDM1", "WDM2(18.8t axle load)", "WDM2(19.5t axle load)", "WDM4", "WDP2", "WDP4", "WG", "WP"})
        Me.cboRSB.Location = New System.Drawing.Point(307, 159)
        Me.cboRSB.Name = "cboRSB"
        Me.cboRSB.Size = New System.Drawing.Size(190, 24)
        Me.cboRSB.Sorted = True
        Me.cboRSB.TabIndex = 4
        Me.cboRSB.Text = "WDM1"
        '
        'cboRSM
        '
        Me.cboRSM.BackColor = System.Drawing.Color.Yellow
        Me.cboRSM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRSM.FormattingEnabled = True
        Me.cboRSM.Items.AddRange(New Object() {"YDM4/YDM4A", "YG", "YP"})
        Me.cboRSM.Location = New System.Drawing.Point(307, 159)
        Me.cboRSM.Name = "cboRSM"
        Me.cboRSM.Size = New System.Drawing.Size(190, 24)
        Me.cboRSM.Sorted = True
        Me.cboRSM.TabIndex = 6
        Me.cboRSM.Text = "YDM4/YDM4A"
        Me.cboRSM.Visible = False
        '
        'cboWear
        '
        Me.cboWear.BackColor = System.Drawing.Color.Yellow
        Me.cboWear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWear.FormattingEnabled = True
        Me.cboWear.Items.AddRange(New Object() {"6", "7", "8", "9", "10"})
        Me.cboWear.Location = New System.Drawing.Point(145, 176)
        Me.cboWear.Name = "cboWear"
        Me.cboWear.Size = New System.Drawing.Size(83, 24)
        Me.cboWear.TabIndex = 7
        Me.cboWear.Text = "Wear %"
        Me.cboWear.Visible = False
        '
        'lblWear
        '
        Me.lblWear.AutoSize = True
        Me.lblWear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWear.ForeColor = System.Drawing.Color.Black
        Me.lblWear.Location = New System.Drawing.Point(12, 179)
        Me.lblWear.Name = "lblWear"
        Me.lblWear.Size = New System.Drawing.Size(127, 16)
        Me.lblWear.TabIndex = 14
        Me.lblWear.Text = "% Wear of Rails?"
        Me.lblWear.Visible = False
        '
        'GB2
        '
        Me.GB2.BackColor = System.Drawing.SystemColors.Control
        Me.GB2.Controls.Add(Me.cbo5)
        Me.GB2.Controls.Add(Me.cbo4)
        Me.GB2.Controls.Add(Me.cbo3)
        Me.GB2.Controls.Add(Me.cbo22)
        Me.GB2.Controls.Add(Me.cbo21)
        Me.GB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB2.Location = New System.Drawing.Point(25, 226)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(625, 76)
        Me.GB2.TabIndex = 9
        Me.GB2.TabStop = False
        Me.GB2.Text = "Rail Section                 Track Type              UTS of Rails             Sle" & _
            "eper Type"
        '
        'cbo5
        '
        Me.cbo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo5.FormattingEnabled = True
        Me.cbo5.Items.AddRange(New Object() {"2.Concrete 1540 per km", "3.Concrete 1660 per km", "1.Wooden/Metal"})
        Me.cbo5.Location = New System.Drawing.Point(398, 30)
        Me.cbo5.Name = "cbo5"
        Me.cbo5.Size = New System.Drawing.Size(202, 24)
        Me.cbo5.TabIndex = 3
        Me.cbo5.Text = "1.Wooden/Metal"
        Me.cbo5.Visible = False
        '
        'cbo4
        '
        Me.cbo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo4.FormattingEnabled = True
        Me.cbo4.Items.AddRange(New Object() {"90", "72", "90"})
        Me.cbo4.Location = New System.Drawing.Point(300, 30)
        Me.cbo4.Name = "cbo4"
        Me.cbo4.Size = New System.Drawing.Size(63, 24)
        Me.cbo4.TabIndex = 2
        Me.cbo4.Text = "90"
        Me.cbo4.Visible = False
        '
        'cbo3
        '
        Me.cbo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo3.FormattingEnabled = True
        Me.cbo3.Items.AddRange(New Object() {"SWR", "FREE", "LWR"})
        Me.cbo3.Location = New System.Drawing.Point(163, 30)
        Me.cbo3.Name = "cbo3"
        Me.cbo3.Size = New System.Drawing.Size(83, 24)
        Me.cbo3.TabIndex = 1
        Me.cbo3.Text = "LWR"
        Me.cbo3.Visible = False
        '
        'cbo22
        '
        Me.cbo22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cbo22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo22.FormattingEnabled = True
        Me.cbo22.Items.AddRange(New Object() {"75R", "60R", "90R"})
        Me.cbo22.Location = New System.Drawing.Point(20, 30)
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
        Me.cbo21.Size = New System.Drawing.Size(107, 24)
        Me.cbo21.TabIndex = 17
        Me.cbo21.Text = "Rail Section"
        Me.cbo21.Visible = False
        '
        'txtSpacing
        '
        Me.txtSpacing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSpacing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpacing.Location = New System.Drawing.Point(663, 195)
        Me.txtSpacing.Name = "txtSpacing"
        Me.txtSpacing.Size = New System.Drawing.Size(49, 22)
        Me.txtSpacing.TabIndex = 8
        Me.txtSpacing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSpacing
        '
        Me.lblSpacing.AutoSize = True
        Me.lblSpacing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpacing.ForeColor = System.Drawing.Color.Black
        Me.lblSpacing.Location = New System.Drawing.Point(476, 195)
        Me.lblSpacing.Name = "lblSpacing"
        Me.lblSpacing.Size = New System.Drawing.Size(184, 16)
        Me.lblSpacing.TabIndex = 17
        Me.lblSpacing.Text = "Sleeper Spacing in cms ?"
        '
        'lblPermissible
        '
        Me.lblPermissible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPermissible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPermissible.Location = New System.Drawing.Point(52, 316)
        Me.lblPermissible.Name = "lblPermissible"
        Me.lblPermissible.Size = New System.Drawing.Size(256, 78)
        Me.lblPermissible.TabIndex = 19
        Me.lblPermissible.Text = resources.GetString("lblPermissible.Text")
        '
        'lblStr
        '
        Me.lblStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStr.ForeColor = System.Drawing.Color.Black
        Me.lblStr.Location = New System.Drawing.Point(420, 316)
        Me.lblStr.Name = "lblStr"
        Me.lblStr.Size = New System.Drawing.Size(268, 34)
        Me.lblStr.TabIndex = 20
        Me.lblStr.Text = "Calculated Stresses (Kg/sqmm)  at a Speed of (km/hr) and impact factor of-"
        '
        'txtV2
        '
        Me.txtV2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV2.Location = New System.Drawing.Point(560, 363)
        Me.txtV2.Name = "txtV2"
        Me.txtV2.ReadOnly = True
        Me.txtV2.Size = New System.Drawing.Size(52, 22)
        Me.txtV2.TabIndex = 23
        Me.txtV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtV2.Visible = False
        '
        'txtIF2
        '
        Me.txtIF2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIF2.Location = New System.Drawing.Point(630, 363)
        Me.txtIF2.Name = "txtIF2"
        Me.txtIF2.ReadOnly = True
        Me.txtIF2.Size = New System.Drawing.Size(52, 22)
        Me.txtIF2.TabIndex = 24
        Me.txtIF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtIF2.Visible = False
        '
        'lblStr1
        '
        Me.lblStr1.AutoSize = True
        Me.lblStr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStr1.ForeColor = System.Drawing.Color.Black
        Me.lblStr1.Location = New System.Drawing.Point(249, 419)
        Me.lblStr1.Name = "lblStr1"
        Me.lblStr1.Size = New System.Drawing.Size(138, 15)
        Me.lblStr1.TabIndex = 38
        Me.lblStr1.Text = "Under Vertical Load "
        '
        'lblStr2
        '
        Me.lblStr2.AutoSize = True
        Me.lblStr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStr2.ForeColor = System.Drawing.Color.Black
        Me.lblStr2.Location = New System.Drawing.Point(134, 442)
        Me.lblStr2.Name = "lblStr2"
        Me.lblStr2.Size = New System.Drawing.Size(253, 15)
        Me.lblStr2.TabIndex = 39
        Me.lblStr2.Text = "Due to eccentricity of the Vertical Load"
        '
        'lblStr3
        '
        Me.lblStr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStr3.ForeColor = System.Drawing.Color.Black
        Me.lblStr3.Location = New System.Drawing.Point(49, 459)
        Me.lblStr3.Name = "lblStr3"
        Me.lblStr3.Size = New System.Drawing.Size(338, 33)
        Me.lblStr3.TabIndex = 40
        Me.lblStr3.Text = "Bending stress due to twisting by Flangel Force"
        Me.lblStr3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCompute
        '
        Me.btnCompute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCompute.ForeColor = System.Drawing.Color.Black
        Me.btnCompute.Location = New System.Drawing.Point(265, 675)
        Me.btnCompute.Name = "btnCompute"
        Me.btnCompute.Size = New System.Drawing.Size(96, 34)
        Me.btnCompute.TabIndex = 41
        Me.btnCompute.Text = "Compute"
        Me.btnCompute.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.ForeColor = System.Drawing.Color.Black
        Me.btnReset.Location = New System.Drawing.Point(380, 675)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(96, 34)
        Me.btnReset.TabIndex = 42
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Location = New System.Drawing.Point(496, 675)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(96, 34)
        Me.btnPrint.TabIndex = 43
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(610, 675)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(96, 34)
        Me.btnClose.TabIndex = 44
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblCaution
        '
        Me.lblCaution.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCaution.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaution.ForeColor = System.Drawing.Color.Blue
        Me.lblCaution.Location = New System.Drawing.Point(391, 586)
        Me.lblCaution.Name = "lblCaution"
        Me.lblCaution.Size = New System.Drawing.Size(300, 49)
        Me.lblCaution.TabIndex = 45
        Me.lblCaution.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PDG1
        '
        Me.PDG1.UseEXDialog = True
        '
        'PrintDocument1
        '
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
        Me.lblTime.Location = New System.Drawing.Point(601, 9)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(100, 35)
        Me.lblTime.TabIndex = 90
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtstrF15)
        Me.Panel1.Controls.Add(Me.txtstrH15)
        Me.Panel1.Controls.Add(Me.txtstrF14)
        Me.Panel1.Controls.Add(Me.txtstrH14)
        Me.Panel1.Controls.Add(Me.txtstrF13)
        Me.Panel1.Controls.Add(Me.txtstrF12)
        Me.Panel1.Controls.Add(Me.txtStrF11)
        Me.Panel1.Controls.Add(Me.txtStrH13)
        Me.Panel1.Controls.Add(Me.txtStrH12)
        Me.Panel1.Controls.Add(Me.txtStrH11)
        Me.Panel1.Controls.Add(Me.lblHF1)
        Me.Panel1.Location = New System.Drawing.Point(393, 391)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(151, 178)
        Me.Panel1.TabIndex = 98
        '
        'txtstrF15
        '
        Me.txtstrF15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrF15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrF15.Location = New System.Drawing.Point(82, 135)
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
        Me.txtstrH15.Location = New System.Drawing.Point(14, 135)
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
        Me.txtstrF14.Location = New System.Drawing.Point(82, 106)
        Me.txtstrF14.Name = "txtstrF14"
        Me.txtstrF14.ReadOnly = True
        Me.txtstrF14.Size = New System.Drawing.Size(52, 22)
        Me.txtstrF14.TabIndex = 116
        Me.txtstrF14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtstrH14
        '
        Me.txtstrH14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrH14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrH14.Location = New System.Drawing.Point(13, 107)
        Me.txtstrH14.Name = "txtstrH14"
        Me.txtstrH14.ReadOnly = True
        Me.txtstrH14.Size = New System.Drawing.Size(52, 22)
        Me.txtstrH14.TabIndex = 114
        Me.txtstrH14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtstrF13
        '
        Me.txtstrF13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrF13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrF13.Location = New System.Drawing.Point(82, 78)
        Me.txtstrF13.Name = "txtstrF13"
        Me.txtstrF13.ReadOnly = True
        Me.txtstrF13.Size = New System.Drawing.Size(52, 22)
        Me.txtstrF13.TabIndex = 113
        Me.txtstrF13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtstrF12
        '
        Me.txtstrF12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrF12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrF12.Location = New System.Drawing.Point(83, 50)
        Me.txtstrF12.Name = "txtstrF12"
        Me.txtstrF12.ReadOnly = True
        Me.txtstrF12.Size = New System.Drawing.Size(52, 22)
        Me.txtstrF12.TabIndex = 112
        Me.txtstrF12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrF11
        '
        Me.txtStrF11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrF11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrF11.Location = New System.Drawing.Point(83, 22)
        Me.txtStrF11.Name = "txtStrF11"
        Me.txtStrF11.ReadOnly = True
        Me.txtStrF11.Size = New System.Drawing.Size(52, 22)
        Me.txtStrF11.TabIndex = 111
        Me.txtStrF11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrH13
        '
        Me.txtStrH13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrH13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrH13.Location = New System.Drawing.Point(13, 79)
        Me.txtStrH13.Name = "txtStrH13"
        Me.txtStrH13.ReadOnly = True
        Me.txtStrH13.Size = New System.Drawing.Size(52, 22)
        Me.txtStrH13.TabIndex = 109
        Me.txtStrH13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'lblHF1
        '
        Me.lblHF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHF1.ForeColor = System.Drawing.Color.Black
        Me.lblHF1.Location = New System.Drawing.Point(12, 1)
        Me.lblHF1.Name = "lblHF1"
        Me.lblHF1.Size = New System.Drawing.Size(136, 19)
        Me.lblHF1.TabIndex = 104
        Me.lblHF1.Text = "Head           Foot "
        '
        'txtIF1
        '
        Me.txtIF1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIF1.Location = New System.Drawing.Point(479, 363)
        Me.txtIF1.Name = "txtIF1"
        Me.txtIF1.ReadOnly = True
        Me.txtIF1.Size = New System.Drawing.Size(52, 22)
        Me.txtIF1.TabIndex = 115
        Me.txtIF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtV1
        '
        Me.txtV1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtV1.Location = New System.Drawing.Point(406, 363)
        Me.txtV1.Name = "txtV1"
        Me.txtV1.ReadOnly = True
        Me.txtV1.Size = New System.Drawing.Size(52, 22)
        Me.txtV1.TabIndex = 114
        Me.txtV1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtstrF25)
        Me.Panel2.Controls.Add(Me.txtstrH25)
        Me.Panel2.Controls.Add(Me.txtstrF24)
        Me.Panel2.Controls.Add(Me.txtstrH24)
        Me.Panel2.Controls.Add(Me.txtStrF23)
        Me.Panel2.Controls.Add(Me.txtStrH23)
        Me.Panel2.Controls.Add(Me.txtStrF22)
        Me.Panel2.Controls.Add(Me.txtStrH22)
        Me.Panel2.Controls.Add(Me.txtStrF21)
        Me.Panel2.Controls.Add(Me.txtStrH21)
        Me.Panel2.Controls.Add(Me.lblHF2)
        Me.Panel2.Location = New System.Drawing.Point(554, 391)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(152, 178)
        Me.Panel2.TabIndex = 114
        Me.Panel2.Visible = False
        '
        'txtstrF25
        '
        Me.txtstrF25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrF25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrF25.Location = New System.Drawing.Point(87, 140)
        Me.txtstrF25.Name = "txtstrF25"
        Me.txtstrF25.ReadOnly = True
        Me.txtstrF25.Size = New System.Drawing.Size(52, 22)
        Me.txtstrF25.TabIndex = 118
        Me.txtstrF25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtstrH25
        '
        Me.txtstrH25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrH25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrH25.Location = New System.Drawing.Point(14, 138)
        Me.txtstrH25.Name = "txtstrH25"
        Me.txtstrH25.ReadOnly = True
        Me.txtstrH25.Size = New System.Drawing.Size(52, 22)
        Me.txtstrH25.TabIndex = 117
        Me.txtstrH25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtstrF24
        '
        Me.txtstrF24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrF24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrF24.Location = New System.Drawing.Point(87, 112)
        Me.txtstrF24.Name = "txtstrF24"
        Me.txtstrF24.ReadOnly = True
        Me.txtstrF24.Size = New System.Drawing.Size(52, 22)
        Me.txtstrF24.TabIndex = 115
        Me.txtstrF24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtstrH24
        '
        Me.txtstrH24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtstrH24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrH24.Location = New System.Drawing.Point(14, 110)
        Me.txtstrH24.Name = "txtstrH24"
        Me.txtstrH24.ReadOnly = True
        Me.txtstrH24.Size = New System.Drawing.Size(52, 22)
        Me.txtstrH24.TabIndex = 114
        Me.txtstrH24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrF23
        '
        Me.txtStrF23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrF23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrF23.Location = New System.Drawing.Point(87, 84)
        Me.txtStrF23.Name = "txtStrF23"
        Me.txtStrF23.ReadOnly = True
        Me.txtStrF23.Size = New System.Drawing.Size(52, 22)
        Me.txtStrF23.TabIndex = 110
        Me.txtStrF23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrH23
        '
        Me.txtStrH23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrH23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrH23.Location = New System.Drawing.Point(14, 82)
        Me.txtStrH23.Name = "txtStrH23"
        Me.txtStrH23.ReadOnly = True
        Me.txtStrH23.Size = New System.Drawing.Size(52, 22)
        Me.txtStrH23.TabIndex = 109
        Me.txtStrH23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrF22
        '
        Me.txtStrF22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrF22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrF22.Location = New System.Drawing.Point(87, 53)
        Me.txtStrF22.Name = "txtStrF22"
        Me.txtStrF22.ReadOnly = True
        Me.txtStrF22.Size = New System.Drawing.Size(52, 22)
        Me.txtStrF22.TabIndex = 108
        Me.txtStrF22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrH22
        '
        Me.txtStrH22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrH22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrH22.Location = New System.Drawing.Point(14, 51)
        Me.txtStrH22.Name = "txtStrH22"
        Me.txtStrH22.ReadOnly = True
        Me.txtStrH22.Size = New System.Drawing.Size(52, 22)
        Me.txtStrH22.TabIndex = 107
        Me.txtStrH22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrF21
        '
        Me.txtStrF21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrF21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrF21.Location = New System.Drawing.Point(87, 25)
        Me.txtStrF21.Name = "txtStrF21"
        Me.txtStrF21.ReadOnly = True
        Me.txtStrF21.Size = New System.Drawing.Size(52, 22)
        Me.txtStrF21.TabIndex = 106
        Me.txtStrF21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStrH21
        '
        Me.txtStrH21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStrH21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrH21.Location = New System.Drawing.Point(14, 23)
        Me.txtStrH21.Name = "txtStrH21"
        Me.txtStrH21.ReadOnly = True
        Me.txtStrH21.Size = New System.Drawing.Size(52, 22)
        Me.txtStrH21.TabIndex = 105
        Me.txtStrH21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblHF2
        '
        Me.lblHF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHF2.ForeColor = System.Drawing.Color.Black
        Me.lblHF2.Location = New System.Drawing.Point(11, 3)
        Me.lblHF2.Name = "lblHF2"
        Me.lblHF2.Size = New System.Drawing.Size(218, 19)
        Me.lblHF2.TabIndex = 104
        Me.lblHF2.Text = "Head          Foot"
        '
        'lblstr4
        '
        Me.lblstr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstr4.ForeColor = System.Drawing.Color.Black
        Me.lblstr4.Location = New System.Drawing.Point(12, 489)
        Me.lblstr4.Name = "lblstr4"
        Me.lblstr4.Size = New System.Drawing.Size(375, 33)
        Me.lblstr4.TabIndex = 116
        Me.lblstr4.Text = "Bending stress due to Lateral deflection by Flange Force"
        Me.lblstr4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblstr5
        '
        Me.lblstr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstr5.ForeColor = System.Drawing.Color.Red
        Me.lblstr5.Location = New System.Drawing.Point(52, 522)
        Me.lblstr5.Name = "lblstr5"
        Me.lblstr5.Size = New System.Drawing.Size(335, 33)
        Me.lblstr5.TabIndex = 117
        Me.lblstr5.Text = "Combined Maximum Stresses (Cosidering overall effect of Compressive and Tensile s" & _
            "tresses)"
        Me.lblstr5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form2
        '
        Me.AcceptButton = Me.btnCompute
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(734, 862)
        Me.Controls.Add(Me.lblstr5)
        Me.Controls.Add(Me.lblstr4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txtIF1)
        Me.Controls.Add(Me.txtV1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblCaution)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnCompute)
        Me.Controls.Add(Me.lblStr3)
        Me.Controls.Add(Me.lblStr2)
        Me.Controls.Add(Me.lblStr1)
        Me.Controls.Add(Me.txtIF2)
        Me.Controls.Add(Me.txtV2)
        Me.Controls.Add(Me.lblStr)
        Me.Controls.Add(Me.lblPermissible)
        Me.Controls.Add(Me.txtSpacing)
        Me.Controls.Add(Me.lblSpacing)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.cboWear)
        Me.Controls.Add(Me.lblWear)
        Me.Controls.Add(Me.cboRSM)
        Me.Controls.Add(Me.cboRSB)
        Me.Controls.Add(Me.lblRS)
        Me.Controls.Add(Me.txtBOXN)
        Me.Controls.Add(Me.lblBOXN)
        Me.Controls.Add(Me.txtG)
        Me.Controls.Add(Me.lblG)
        Me.Controls.Add(Me.lblRailCond)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.txtV)
        Me.Controls.Add(Me.lblV)
        Me.Controls.Add(Me.txtSec)
        Me.Controls.Add(Me.lblSec)
        Me.Controls.Add(Me.lblHeading)
        Me.ForeColor = System.Drawing.Color.Maroon
        Me.Name = "Form2"
        Me.Text = "Calculations of Rail stresses for Standard type Rolling Stock"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        Me.GB2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents lblSec As System.Windows.Forms.Label
    Friend WithEvents txtSec As System.Windows.Forms.TextBox
    Friend WithEvents txtV As System.Windows.Forms.TextBox
    Friend WithEvents lblV As System.Windows.Forms.Label
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblRailCond As System.Windows.Forms.Label
    Friend WithEvents txtG As System.Windows.Forms.TextBox
    Friend WithEvents lblG As System.Windows.Forms.Label
    Friend WithEvents txtBOXN As System.Windows.Forms.TextBox
    Friend WithEvents lblBOXN As System.Windows.Forms.Label
    Friend WithEvents lblRS As System.Windows.Forms.Label
    Friend WithEvents cboRSB As System.Windows.Forms.ComboBox
    Friend WithEvents cboRSM As System.Windows.Forms.ComboBox
    Friend WithEvents cboWear As System.Windows.Forms.ComboBox
    Friend WithEvents lblWear As System.Windows.Forms.Label
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbo21 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbo22 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpacing As System.Windows.Forms.TextBox
    Friend WithEvents lblSpacing As System.Windows.Forms.Label
    Friend WithEvents lblPermissible As System.Windows.Forms.Label
    Friend WithEvents lblStr As System.Windows.Forms.Label
    Friend WithEvents txtV2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIF2 As System.Windows.Forms.TextBox
    Friend WithEvents lblStr1 As System.Windows.Forms.Label
    Friend WithEvents lblStr2 As System.Windows.Forms.Label
    Friend WithEvents lblStr3 As System.Windows.Forms.Label
    Friend WithEvents btnCompute As System.Windows.Forms.Button
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblCaution As System.Windows.Forms.Label
    Friend WithEvents PDG1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtstrF13 As System.Windows.Forms.TextBox
    Friend WithEvents txtstrF12 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrF11 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrH13 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrH12 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrH11 As System.Windows.Forms.TextBox
    Friend WithEvents lblHF1 As System.Windows.Forms.Label
    Friend WithEvents txtIF1 As System.Windows.Forms.TextBox
    Friend WithEvents txtV1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtStrF23 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrH23 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrF22 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrH22 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrF21 As System.Windows.Forms.TextBox
    Friend WithEvents txtStrH21 As System.Windows.Forms.TextBox
    Friend WithEvents lblHF2 As System.Windows.Forms.Label
    Friend WithEvents txtstrH15 As System.Windows.Forms.TextBox
    Friend WithEvents txtstrF14 As System.Windows.Forms.TextBox
    Friend WithEvents txtstrH14 As System.Windows.Forms.TextBox
    Friend WithEvents txtstrF25 As System.Windows.Forms.TextBox
    Friend WithEvents txtstrH25 As System.Windows.Forms.TextBox
    Friend WithEvents txtstrF24 As System.Windows.Forms.TextBox
    Friend WithEvents txtstrH24 As System.Windows.Forms.TextBox
    Friend WithEvents lblstr4 As System.Windows.Forms.Label
    Friend WithEvents lblstr5 As System.Windows.Forms.Label
    Friend WithEvents txtstrF15 As System.Windows.Forms.TextBox
End Class
