''' <summary>
''' Computes the stresses in a rail under a train of axles and reports whether they stay within the
''' limit for the chosen track type and UTS. btnEnter stores each axle load and position in sngAL
''' and sngX from index 1 and advances intN, and btnOver closes the list and enables btnCompute.
''' btnSf decides whether the speed factor comes from a rolling-stock table (intP6 = Yes) or is
''' typed into txtSF. btnCompute checks the inputs and calls Calculations, which takes section
''' constants from Rail_Sec_Properties, builds the wheel loads, moments and stresses, shows them,
''' and locks the inputs until btnReset. Every handler shares the form-level fields, so the flags
''' and intN that one handler sets steer the next.
''' </summary>
Public Class Form3
    Dim strRS As String 'Rolling Stock Name
    Dim strFI As String
    Dim strCond, strStock, strY2 As String
    Dim sngV, sngPER, sngL As Single '(V)=Speed ; (PER) = % Wear 
    Dim sngE, sngIXX, sngZT, sngZB, sngB1, sngB2, sngIF As Single 'Sectional Properties of rails SngE=Modulus of Elasticity,  sngIF = Impact factor
    Dim sngX1I, sngX1E, sngUI, sngUE, sngWI, sngHF As Single 'sngUI = Uinside, sngUE = Uoutside of TV- values
    ''' <summary>
    ''' Index 0 of these arrays is never filled by btnEnter, so axle data lives in slots 1 to 20.
    ''' </summary>
    Dim sngAL(20), sngX(20), sngTVI(20), sngX5(20, 20), sngTVE(20) As Single 'Arrays for TV-Analysis
    Dim sngTV(20), sngW(20), sngX1(20), sngP1(20), sngP2(20) As Single 'Wheel Load ; Distance b/w Axle;Wheel load in rail -From outside(P1) ; Wheel load in Rail from weight Supported by Inside Tie(P2)
    Dim sngBM(20) As Single 'Array for bending Moment Analysis
    Dim sngMAXAL, sngMAXBM, sngMAXTV As Single 'Max Values of Axle Load, Bending Moment &TV
    Dim sngZ3, sngZ4 As Single 'Section Modulus of Rail w.r.t RB/RB1
    Dim sngK1, sngK2, sngMT1, sngMT2, sngMT3 As Single
    Dim sngTOPSTR, sngTOPST1, sngTOPST2, sngTOPST3, sngTOPST4, sngTOPSTF As Single
    Dim sngBOTSTR, sngBOTST1, sngBOTST2, sngBOTST3, sngBOTST4, sngBOTSTF As Single
    ''' <summary>
    ''' During entry intN is the number of the next axle to enter; after btnOver it is the count of
    ''' axles, and Calculations loops 1 to intN.
    ''' </summary>
    Dim intI, intJ, intN, intPress As Integer
    ''' <summary>
    ''' Slot k holds the speed factor for a speed of 5·(k + 5), so slot 1 is 30 and slot 15 is 100.
    ''' </summary>
    Dim sngSF(35) As Single
    ''' <summary>
    ''' Each flag stays 0 unless its MsgBox was shown; intP6 instead keeps the Yes/No answer from
    ''' btnSf across clicks.
    ''' </summary>
    Dim intP1, intP2, intP3, intP4, intP5, intP6 As Integer
    Dim strFit, strTRTY, strUTS, strSec As String
    ''' <summary>
    ''' CaptureScreen fills this bitmap, and PrintPage draws it.
    ''' </summary>
    Dim Memoryimage As Bitmap 'Variables for Copy Purpose

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' txtG is the text Rail_Sec_Properties tests to pick the Broad Gauge section tables, so it
    ''' must read "Broad Gauge" here.
    ''' </summary>
    Private Sub RB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB1.CheckedChanged
        GB2.Visible = True
        cbo3.Visible = True
        cbo4.Visible = True
        cbo5.Visible = True
        cbo21.Visible = True
        cbo22.Visible = False
        txtG.Text = "Broad Gauge"
    End Sub

    ''' <summary>
    ''' Every missing input gets its own message before any early exit, so the user sees all of them
    ''' in one click.
    ''' </summary>
    Private Sub btnCompute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompute.Click
        strRS = txtStock.Text
        ' The flags are cleared on each click. A flag that holds the Ok of its MsgBox marks missing
        ' input.
        intP1 = 0 : intP2 = 0 : intP3 = 0 : intP4 = 0 : intP5 = 0

        If txtV.Text = "" Then
            intP1 = MsgBox("Give Speed!", MsgBoxStyle.OkOnly, "Speed  not selected")
        End If

        If RB1.Checked = True Then
            If cbo21.Text = "Rail Section" Then
                intP2 = MsgBox("Select Rail Section !", MsgBoxStyle.OkOnly, "Rail Section not selected")
            End If
        End If

        If RB2.Checked = True Then
            If cbo22.Text = "Rail Section" Then
                intP2 = MsgBox("Select Rail Section !", MsgBoxStyle.OkOnly, "Rail Section not selected")
            End If
        End If

        If strRS = "" Then
            intP3 = MsgBox("Define Rolling Stock Name!", MsgBoxStyle.OkOnly, "Rolling Stock Name not Given")
        End If

        ' Val yields 0 for text that is not a number, so only an empty box is caught as a missing
        ' speed.
        sngV = Val(txtV.Text)
        strTRTY = cbo3.Text
        strUTS = cbo4.Text

        If intP1 = MsgBoxResult.Ok Then Exit Sub

        If intP2 = MsgBoxResult.Ok Then Exit Sub
        If intP3 = MsgBoxResult.Ok Then Exit Sub

        ' Calculations sets intP5 when the sleeper spacing is blank or the speed has no table
        ' factor, which stops the locking below.
        Call Calculations()
        If intP5 = MsgBoxResult.Ok Then Exit Sub
        ' Print and Reset open only after a completed run, and the inputs stay locked until
        ' btnReset clears them.
        btnPrint.Enabled = True
        btnClose.Enabled = True
        btnReset.Enabled = True
        RB1.Enabled = False
        RB2.Enabled = False
        txtV.ReadOnly = True
        cbo21.Enabled = False
        cbo22.Enabled = False
        cbo3.Enabled = False
        cbo4.Enabled = False
        cbo5.Enabled = False
        cbo6.Enabled = False
        cboWear.Enabled = False
        txtSpacing.ReadOnly = True
        btnCompute.Enabled = False
        lblRailCond.Enabled = False
    End Sub

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        ' txtAN starts at "1", so axles are stored from index 1. The arrays hold at most 20, so
        ' Enter is disabled once the 20th is in.
        intN = Val(txtAN.Text)
        sngAL(intN) = Val(txtAL.Text)
        ' Calculations takes |sngX(j) − sngX(i)| as the gap between axles, so these are positions
        ' from a common origin; axles entered at 0, 1.8 and 3.6 are 1.8 apart in turn and 3.6
        ' apart end to end.
        sngX(intN) = Val(txtAS.Text)
        Grid1.Rows.Add(intN, sngAL(intN), sngX(intN))
        intN = intN + 1
        If intN > 20 Then btnEnter.Enabled = False
        ' The first axle's position is the origin; later axles need their own.
        If intN > 1 Then txtAS.ReadOnly = False

        txtAN.Text = intN
        txtAS.Text = ""
        txtAL.Text = ""
        ' The grid grows 22 pixels per row; btnReset puts it back to 78.
        Grid1.Height = Grid1.Height + 22
        txtAL.Focus()
    End Sub

    Private Sub SF1() 'Speed factors based on C-100 diesal/Electric loco
        ' Slots 1 to 21 cover 30 to 130 in steps of 5; ReDim in Calculations leaves the rest at 0,
        ' which makes a speed above 130 get rejected.
        sngSF(1) = 0.25 : sngSF(2) = 0.27 : sngSF(3) = 0.3
        sngSF(4) = 0.32 : sngSF(5) = 0.35 : sngSF(6) = 0.37
        sngSF(7) = 0.4 : sngSF(8) = 0.42 : sngSF(9) = 0.44
        sngSF(10) = 0.45 : sngSF(11) = 0.46 : sngSF(12) = 0.47
        sngSF(13) = 0.475 : sngSF(14) = 0.48 : sngSF(15) = 0.485
        sngSF(16) = 0.49 : sngSF(17) = 0.492 : sngSF(18) = 0.495
        sngSF(19) = 0.5 : sngSF(20) = 0.5 : sngSF(21) = 0.5
    End Sub

    Private Sub SF2() 'Speed factors based on C-100 Steam Loco
        ' Slots 1 to 16 cover 30 to 105.
        sngSF(1) = 0.34 : sngSF(2) = 0.36 : sngSF(3) = 0.38
        sngSF(4) = 0.41 : sngSF(5) = 0.44 : sngSF(6) = 0.46
        sngSF(7) = 0.48 : sngSF(8) = 0.51 : sngSF(9) = 0.53
        sngSF(10) = 0.56 : sngSF(11) = 0.59 : sngSF(12) = 0.62
        sngSF(13) = 0.65 : sngSF(14) = 0.68 : sngSF(15) = 0.73
        sngSF(16) = 0.77
    End Sub

    Private Sub SF3() 'Speed factors based on C-100 Bogie Freight Stock
        ' Slots 1 to 15 cover 30 to 100.
        sngSF(1) = 0.37 : sngSF(2) = 0.38 : sngSF(3) = 0.4
        sngSF(4) = 0.42 : sngSF(5) = 0.44 : sngSF(6) = 0.45
        sngSF(7) = 0.47 : sngSF(8) = 0.48 : sngSF(9) = 0.505
        sngSF(10) = 0.53 : sngSF(11) = 0.55 : sngSF(12) = 0.57
        sngSF(13) = 0.62 : sngSF(14) = 0.65 : sngSF(15) = 0.72
    End Sub

    Private Sub SF4() 'Speed factors based on C-100 Coaching Stock
        ' Slots 1 to 23 cover 30 to 140.
        sngSF(1) = 0.32 : sngSF(2) = 0.33 : sngSF(3) = 0.35
        sngSF(4) = 0.37 : sngSF(5) = 0.385 : sngSF(6) = 0.4
        sngSF(7) = 0.41 : sngSF(8) = 0.43 : sngSF(9) = 0.45
        sngSF(10) = 0.47 : sngSF(11) = 0.5 : sngSF(12) = 0.525
        sngSF(13) = 0.55 : sngSF(14) = 0.575 : sngSF(15) = 0.6
        sngSF(16) = 0.64 : sngSF(17) = 0.69 : sngSF(18) = 0.72
        sngSF(19) = 0.62 : sngSF(20) = 0.575 : sngSF(21) = 0.55
        sngSF(22) = 0.54 : sngSF(23) = 0.52
    End Sub

    ''' <summary>
    ''' The order of steps matters: wear, then track constants, then section properties that depend
    ''' on the wear, then speed factor, loads, moments and stresses, and finally the verdict.
    ''' </summary>
    Private Sub Calculations()
        ' While lblRailCond is showing, or cboWear holds no number, wear is fixed at 5%. Clicking it
        ' hides the label and lets cboWear supply 6 to 10.
        If Not lblRailCond.Visible And Val(cboWear.Text) <> 0 Then
            sngPER = Val(cboWear.Text)
        Else
            sngPER = 5.0
        End If

        ' The typed spacing holds for wooden/metal sleepers and Meter Gauge; the concrete sleeper
        ' choices below replace it.
        sngL = Val(txtSpacing.Text)

        ''Calculation of (sngUI) , (sngUE) & (sngWI) based on selection of Track
        If RB1.Checked = True And RB1.Text = "BG" Then
            If cbo5.Text = "1.Wooden/Metal" Then
                sngUI = 75
                sngUE = 300
                sngWI = 4.0
            ElseIf cbo5.Text = "2.Concrete 1540 per km" Then
                sngUI = 125
                sngUE = 425
                sngWI = 4
                If cbo3.Text = "LWR" Then
                    sngL = 65
                Else
                    sngL = 68
                End If

                ' Writes the fixed spacing back to the box so that it shows the value used in
                ' sngMT3.
                txtSpacing.Text = sngL
            ElseIf cbo5.Text = "3.Concrete 1660 per km" Then
                sngUI = 135
                sngUE = 540
                sngWI = 4
                sngL = 60
                txtSpacing.Text = "60"
            End If
        End If

        ' Only an empty box is caught; non-numeric text gives sngL = 0.
        If txtSpacing.Text = "" Then
            intP5 = MsgBox("Repeat after giving Sleeper Spacing!", MsgBoxStyle.OkOnly, "You Forgot to give sleeper Spacing !")
        End If

        ' intP5 = Ok tells btnCompute_Click to stop before locking the inputs.
        If intP5 = MsgBoxResult.Ok Then Exit Sub

        ' Meter Gauge uses one set of track values whatever sleeper is chosen.
        If RB2.Checked = True And RB2.Text = "MG" Then
            sngUI = 50
            sngUE = 250
            sngWI = 3.0
        End If

        sngE = 2110000

        ' Must follow the sngPER step, since the 52Kg and 60Kg tables are chosen by wear.
        Call Rail_Sec_Properties()

        strStock = txtStock.Text
        ' intP6 holds the btnSf MsgBox result. Yes means the factor comes from the rolling
        ' stock tables, so the cbo6 choice replaces the name typed in txtStock for the Select
        ' Case.
        If intP6 = MsgBoxResult.Yes Then strRS = cbo6.Text
        ' Cleared so the slots the chosen table does not fill read 0, not an earlier table's factor.
        ReDim sngSF(35)
        ' A name matching no case leaves every slot at 0, so table mode then reports that no
        ' factor was found.
        Select Case strRS

            Case "Bogie Freight Stock" : Call SF3()

            Case "Coaching Stock" : Call SF4()

            Case "Diesel/Electric Locos" : Call SF1()

            Case "Steam Locos" : Call SF2()

        End Select

        If intP6 = MsgBoxResult.Yes Then
            ' The table index is speed/5 − 5, so 100 km/h reads sngSF(15) and 50 km/h reads
            ' sngSF(5). VB rounds the Single result to the nearest integer (halves to even), so
            ' slots 1 to 35 hold speeds above 27.5 and below 202.5; a speed outside them or the
            ' class's table has no factor.
            If sngV <= 27.5 OrElse sngV >= 202.5 OrElse sngSF((sngV / 5) - 5) = 0 Then
                intP5 = MsgBox("Give Speed within the Speed factor table!", MsgBoxStyle.OkOnly, "Speed factor not found")
                Exit Sub
            End If
            ' The same index used in the check above, now known to hold a nonzero factor.
            sngIF = sngSF((sngV / 5) - 5)
            txtSF.Text = Format((sngIF), "#.###")
            txtSF.Visible = True
        End If

        If intP6 <> MsgBoxResult.Yes Then
            ' Direct entry: a blank or non-numeric box gives an impact factor of 0, so the wheel
            ' loads get no increase.
            sngIF = Val(txtSF.Text)
            txtIF1.Text = Format((sngIF), "##.##")
        End If


        'Calculate sngB1 & sngB2
        sngB1 = (Math.Sqrt(Math.Sqrt(sngUI / (4 * sngE * sngIXX))))
        sngB2 = (Math.Sqrt(Math.Sqrt(sngUE / (4 * sngE * sngIXX))))

        'Calculation of AL,W, P1 & P2 
        For intI = 1 To intN
            ' Half the axle load goes to each rail, raised by the impact factor; an axle load of
            ' 22.5 with IF 0.4 gives 0.5·22.5·1.4 = 15.75.
            sngW(intI) = 0.5 * (sngAL(intI)) * (1 + sngIF)
        Next intI

        For intI = 1 To intN
            ' Up to sngWI of the wheel load goes to P1 and the rest to P2; with W = 15.75 and
            ' sngWI = 4, P1 = 4 and P2 = 11.75. P1 then feeds the sngB1/sngTVI sum and P2 the
            ' sngB2/sngTVE sum.
            If sngW(intI) <= sngWI Then
                sngP1(intI) = sngW(intI)
                sngP2(intI) = 0
            Else
                sngP1(intI) = sngWI
                sngP2(intI) = sngW(intI) - sngWI
            End If
        Next intI

        'TV Anallysis
        For intI = 1 To intN
            sngTVI(intI) = 0
            sngTVE(intI) = 0
            ' Every axle, itself included, adds to axle i. At a gap of 0 the term is 1·(1 − 0), so
            ' an axle's own P adds a full 1000·P. Farther axles add less, and less than nothing
            ' past the first zero of cos − sin.
            For intJ = 1 To intN
                sngX5(intI, intJ) = Math.Abs(sngX(intJ) - sngX(intI))
                sngTVI(intI) = sngTVI(intI) + 1000 * (sngP1(intJ) * Math.Exp(-sngB1 * sngX5(intI, intJ)) * (Math.Cos(sngB1 * sngX5(intI, intJ)) - Math.Sin(sngB1 * sngX5(intI, intJ))))
                sngTVE(intI) = sngTVE(intI) + 1000 * (sngP2(intJ) * Math.Exp(-sngB2 * sngX5(intI, intJ)) * (Math.Cos(sngB2 * sngX5(intI, intJ)) - Math.Sin(sngB2 * sngX5(intI, intJ))))
            Next intJ
        Next intI

        ' π/(4·sngB) is the first gap where cos − sin changes sign; six times it is the spacing
        ' threshold for the 1.1 factors below.
        sngX1I = 3.14159 / (4 * sngB1)  'TV For Inside 
        sngX1E = 3.14159 / (4 * sngB2)  'TV For Outside
        ' The last axle is always raised by 10%.
        sngTVI(intN) = 1.1 * sngTVI(intN)
        sngTVE(intN) = 1.1 * sngTVE(intN)
        ' With sngX1(1) = 0, the first pass (intI = 2) always finds sngX1(1) ≤ the threshold and
        ' raises axle 1. The factors compound, so an axle raised twice carries 1.21.
        sngX1(1) = 0
        For intI = 2 To intN - 1
            ' sngX1(i) is the gap from axle i − 1 to axle i.
            sngX1(intI) = (Math.Abs(sngX(intI) - sngX(intI - 1)))
            If sngX1(intI) > (6 * sngX1I) Then sngTVI(intI) = 1.1 * sngTVI(intI)
            If sngX1(intI - 1) <= (6 * sngX1I) Then sngTVI(intI - 1) = 1.1 * sngTVI(intI - 1)
            If sngX1(intI) > (6 * sngX1E) Then sngTVE(intI) = 1.1 * sngTVE(intI)
            If sngX1(intI - 1) <= (6 * sngX1E) Then sngTVE(intI - 1) = 1.1 * sngTVE(intI - 1)
        Next intI
        ' Closes the loop for the last pair. With only two axles, sngX1(1) = 0 makes both
        ' conditions below true, so axle 1 is always raised.
        sngX1(intN) = (Math.Abs(sngX(intN) - sngX(intN - 1)))
        If (sngX1(intN) > (6 * sngX1I) Or sngX1(intN - 1) <= (6 * sngX1I)) Then sngTVI(intN - 1) = 1.1 * sngTVI(intN - 1)  'For Rails
        If (sngX1(intN) > (6 * sngX1E) Or sngX1(intN - 1) <= (6 * sngX1E)) Then sngTVE(intN - 1) = 1.1 * sngTVE(intN - 1) 'For Rails

        For intI = 1 To intN
            sngTV(intI) = sngTVI(intI) + sngTVE(intI)
            ' Each part's moment is its TV divided by 4·sngB for its own track value, and the two
            ' are added.
            sngBM(intI) = (sngTVI(intI) / (4 * sngB1)) + (sngTVE(intI) / (4 * sngB2))
        Next intI

        'Find Max TV & Bending Moment
        sngMAXBM = sngBM(1)
        sngMAXTV = sngTV(1)
        For intI = 2 To intN
            If sngMAXBM <= sngBM(intI) Then sngMAXBM = sngBM(intI)
            If sngMAXTV <= sngTV(intI) Then sngMAXTV = sngTV(intI)
        Next intI

        'Stresses due to temp. with vertical wheel load
        sngTOPSTR = sngMAXBM / (sngZT * 100)
        sngBOTSTR = sngMAXBM / (sngZB * 100)

        'Stresses due to temp. (on any one rail)  with Lateral Load
        sngMT1 = 0.5 * sngMAXTV * 1.5
        sngTOPST1 = (sngMT1 * sngK1) / 100
        sngBOTST1 = (sngMT1 * sngK2) / 100
        sngTOPST2 = sngTOPSTR + sngTOPST1
        sngBOTST2 = sngBOTSTR + sngBOTST1

        'Find max AL 
        sngMAXAL = sngAL(1)
        For intI = 2 To intN
            If sngMAXAL <= sngAL(intI) Then sngMAXAL = sngAL(intI)
        Next intI

        'sthresses due to acceleration, cornering and breaking
        sngMT2 = 0.85 * (1 + (sngMAXAL / 3)) * sngHF * 1000 / 4
        sngTOPST3 = (sngMT2 * sngK1) / 100
        sngBOTST3 = (sngMT2 * sngK2) / 100
        ' The same load term over sleeper spacing sngL /8 gives the twisting moment used with
        ' sngZ3 and sngZ4.
        sngMT3 = 0.85 * (1 + (sngMAXAL / 3)) * sngL * 1000 / 8

        'stress due to twisting by flange force
        sngTOPST4 = (sngMT3 / (sngZ3 * 100))
        sngBOTST4 = (sngMT3 / (sngZ4 * 100))

        'Max tension in Flange
        sngTOPSTF = sngTOPSTR + sngTOPST3 + sngTOPST4 - sngTOPST1
        sngBOTSTF = sngBOTSTR + sngBOTST1 + sngBOTST4 - sngBOTST3

        txtV1.Text = Format((sngV), "###")
        txtIF1.Text = Format((sngIF), "##.##")
        txtStrH11.Text = Format((sngTOPSTR), "###.##")
        txtStrF11.Text = Format((sngBOTSTR), "###.##")
        txtStrH12.Text = Format((sngTOPST1), "###.##")
        txtStrF12.Text = Format((sngBOTST1), "###.##")
        txtStrH13.Text = Format((sngTOPST3), "###.##")
        txtStrF13.Text = Format((sngBOTST3), "###.##")
        txtstrH14.Text = Format((sngTOPST4), "###.##")
        txtstrF14.Text = Format((sngBOTST4), "###.##")
        txtstrH15.Text = Format((sngTOPSTF), "###.##")
        txtstrF15.Text = Format((sngBOTSTF), "###.##")

        ' A stress equal to the limit fails because the test is >=. If none of the six track and
        ' UTS pairs match, no verdict is shown.
        strFit = ""
        ' Each track type and UTS pair has its own limit; LWR with 72 allows up to 19.25, so 19.25
        ' itself fails.
        If strTRTY = "FREE" And strUTS = "72" Then
            If sngTOPSTF >= 30 Or sngBOTSTF >= 30 Then strFit = "N" Else strFit = "Y"
        End If

        If strTRTY = "FREE" And strUTS = "90" Then
            If sngTOPSTF >= 36.2 Or sngBOTSTF >= 36.2 Then strFit = "N" Else strFit = "Y"
        End If

        If strTRTY = "SWR" And strUTS = "72" Then
            If sngTOPSTF >= 24.25 Or sngBOTSTF >= 24.25 Then strFit = "N" Else strFit = "Y"
        End If

        If strTRTY = "SWR" And strUTS = "90" Then
            If sngTOPSTF >= 30.25 Or sngBOTSTF >= 30.25 Then strFit = "N" Else strFit = "Y"
        End If

        If strTRTY = "LWR" And strUTS = "72" Then
            If sngTOPSTF >= 19.25 Or sngBOTSTF >= 19.25 Then strFit = "N" Else strFit = "Y"
        End If

        If strTRTY = "LWR" And strUTS = "90" Then
            If sngTOPSTF >= 25.25 Or sngBOTSTF >= 25.25 Then strFit = "N" Else strFit = "Y"
        End If

        ' With no verdict neither message appears and lblCaution keeps its earlier text.
        If strFit = "Y" Then
            intPress = MsgBox("Stresses within limits", MsgBoxStyle.Information, "Rail Stresses")
        ElseIf strFit = "N" Then
            intPress = MsgBox("Stresses not within limits ", MsgBoxStyle.Critical, "Rail Stresses")
        End If
        If strFit = "Y" Then
            lblCaution.Text = "Stresses within limits !"
            lblCaution.ForeColor = Color.Blue
        ElseIf strFit = "N" Then
            lblCaution.Text = "Stresses not within limits ! "

        End If

    End Sub

    Private Sub btnSf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSf.Click

        If RB2.Checked = False Then
            ' Meter Gauge skips the question and always uses direct entry.
            intP6 = MsgBox("Select Speed factors based on C-100", MsgBoxStyle.YesNo, "Speed factors from graph or Direct entry ?")
            ' Yes switches to table mode: the rolling stock class in cbo6 replaces the typed
            ' factor, which is hidden.
            If intP6 = MsgBoxResult.Yes Then
                btnSf.Text = "Select Rolling Stock ?"
                cbo6.Visible = True
                cbo6.Focus()
                txtSF.Visible = False
            End If
        End If
        ' A No, or any Meter Gauge click, opens txtSF for a typed factor.
        If intP6 <> MsgBoxResult.Yes Or RB2.Checked = True Then
            txtSF.ReadOnly = False
            txtSF.Visible = True
            txtSF.Focus()
            btnSf.Text = "Speed Factor?"
        End If


    End Sub

    Private Sub RB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB2.CheckedChanged
        cbo3.Visible = True
        cbo4.Visible = True
        cbo5.Visible = False
        cbo22.Visible = True
        cbo21.Visible = False
        ' With the label showing and cboWear at "wear %" (Val 0), Calculations falls back to 5%
        ' wear.
        lblRailCond.Visible = True
        lblWear.Visible = False
        cboWear.Visible = False
        cboWear.Text = "wear %"
        btnSf.Text = "Speed Factor?"
        txtSF.Visible = True
        ' A Yes given on BG no longer holds: the typed factor is used until the question is asked again.
        intP6 = 0
        txtG.Text = "Meter Gauge"
    End Sub

    ''' <summary>
    ''' Fills sngIXX, sngZT, sngZB, sngK1, sngK2, sngHF, sngZ3 and sngZ4 from the gauge in txtG and
    ''' the chosen section. A choice that matches no branch leaves the values from the last run in
    ''' place.
    ''' </summary>
    Private Sub Rail_Sec_Properties()
        If txtG.Text = "Broad Gauge" Then
            If cbo21.Text = "90R" Then
                ' 90R has one set whatever the wear, and the wear controls are hidden again, so
                ' the next run reads 5%.
                lblRailCond.Visible = True
                lblWear.Visible = False
                cboWear.Visible = False
                cboWear.Text = "wear %"
                sngIXX = 1440 : sngZT = 192.465 : sngZB = 212.085 : sngK1 = 0.04353 : sngK2 = 0.03105 : sngHF = 9.909001 : sngZ3 = 96.323 : sngZ4 = 47.031
            ElseIf cbo21.Text = "52Kg" Then
                ' sngPER must be exactly 5 to 10 here; a wear such as 5.5 matches no case and
                ' keeps the earlier constants.
                Select Case sngPER
                    Case 5 : sngIXX = 1942.2 : sngZT = 241.65 : sngZB = 256.95 : sngK1 = 0.03511 : sngK2 = 0.0247 : sngHF = 10.958 : sngZ3 = 108.253 : sngZ4 = 53.324
                    Case 6 : sngIXX = 1924.12 : sngZT = 225.55 : sngZB = 272.18 : sngK1 = 0.0318 : sngK2 = 0.0254 : sngHF = 10.55 : sngZ3 = 122.61 : sngZ4 = 47.64
                    Case 7 : sngIXX = 1889.4 : sngZT = 219.34 : sngZB = 270.45 : sngK1 = 0.0308 : sngK2 = 0.0255 : sngHF = 10.48 : sngZ3 = 126.91 : sngZ4 = 46.69
                    Case 8 : sngIXX = 1855.84 : sngZT = 213.37 : sngZB = 268.87 : sngK1 = 0.0297 : sngK2 = 0.0256 : sngHF = 10.41 : sngZ3 = 132.16 : sngZ4 = 45.75
                    Case 9 : sngIXX = 1823.43 : sngZT = 207.64 : sngZB = 267.43 : sngK1 = 0.0285 : sngK2 = 0.0257 : sngHF = 10.34 : sngZ3 = 138.65 : sngZ4 = 44.81
                    Case 10 : sngIXX = 1729.14 : sngZT = 202.13 : sngZB = 266.15 : sngK1 = 0.027 : sngK2 = 0.0259 : sngHF = 10.28 : sngZ3 = 146.8 : sngZ4 = 43.86
                End Select
            ElseIf cbo21.Text = "60Kg" Then
                Select Case sngPER
                    Case 5 : sngIXX = 2749.5 : sngZT = 301.95 : sngZB = 339.66 : sngK1 = 0.02986 : sngK2 = 0.019129 : sngHF = 12.362 : sngZ3 = 141.63 : sngZ4 = 68.39
                    Case 6 : sngIXX = 2703.41 : sngZT = 279.79 : sngZB = 358.65 : sngK1 = 0.0253 : sngK2 = 0.021 : sngHF = 11.67 : sngZ3 = 164.19 : sngZ4 = 60.68
                    Case 7 : sngIXX = 2650.59 : sngZT = 271.65 : sngZB = 356.13 : sngK1 = 0.0241 : sngK2 = 0.0211 : sngHF = 11.61 : sngZ3 = 172.8 : sngZ4 = 59.4
                    Case 8 : sngIXX = 2599.35 : sngZT = 263.81 : sngZB = 353.8 : sngK1 = 0.0227 : sngK2 = 0.0211 : sngHF = 11.55 : sngZ3 = 183.83 : sngZ4 = 58.12
                    Case 9 : sngIXX = 2549.68 : sngZT = 256.26 : sngZB = 351.66 : sngK1 = 0.0211 : sngK2 = 0.0212 : sngHF = 11.49 : sngZ3 = 198.32 : sngZ4 = 56.83
                    Case 10 : sngIXX = 2501.54 : sngZT = 248.98 : sngZB = 349.72 : sngK1 = 0.0193 : sngK2 = 0.0213 : sngHF = 11.43 : sngZ3 = 218 : sngZ4 = 55.55
                End Select

            End If

        End If

        If txtG.Text = "Meter Gauge" Then
            If cbo22.Text = "60R" Then
                sngIXX = 609.111 : sngZT = 103.824 : sngZB = 109.728 : sngK1 = 0.08391001 : sngK2 = 0.05318 : sngHF = 7.988 : sngZ3 = 50.98 : sngZ4 = 26.613
            ElseIf cbo22.Text = "75R" Then
                sngIXX = 950.004 : sngZT = 143.352 : sngZB = 152.496 : sngK1 = 0.06045 : sngK2 = 0.03619 : sngHF = 9.255999 : sngZ3 = 74.332 : sngZ4 = 37.657
            ElseIf cbo22.Text = "90R" Then
                ' The same constants as Broad Gauge 90R.
                sngIXX = 1440 : sngZT = 192.465 : sngZB = 212.085 : sngK1 = 0.04353 : sngK2 = 0.03105 : sngHF = 9.909001 : sngZ3 = 96.323 : sngZ4 = 47.031
            End If
        End If

    End Sub

    ''' <summary>
    ''' Puts the form back to its entry state: stresses, flags and outputs are cleared, and the axle
    ''' count restarts at 1.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        'Reset Values of Stresses
        sngTOPSTR = 0.0
        sngBOTSTR = 0.0
        sngTOPST1 = 0.0
        sngBOTST1 = 0.0
        sngTOPST2 = 0.0
        sngBOTST2 = 0.0
        sngTOPST3 = 0.0
        sngBOTST3 = 0.0
        sngTOPST3 = 0.0
        sngBOTST3 = 0.0
        sngTOPST4 = 0.0
        sngBOTST4 = 0.0
        sngTOPSTF = 0.0
        sngBOTSTF = 0.0

        'Reset Values of Flags
        intP1 = 0
        intP2 = 0
        intP3 = 0
        intP4 = 0
        intP5 = 0
        ' Clearing intP6 returns the speed factor to direct entry until btnSf is asked again.
        intP6 = 0
        lblCaution.Text = " "
        txtV.Text = ""
        txtV1.Text = " "
        txtIF1.Text = " "
        txtStock.Text = ""
        txtSF.Text = " "
        txtSF.Visible = False
        txtSpacing.Text = ""
        txtStock.Focus()
        btnSf.Text = "Speed Factor ?"

        'Reset Grid
        Grid1.RowCount = 1

        'Reset Command Buttons
        btnPrint.Enabled = False
        txtSpacing.Text = ""
        RB1.Enabled = True
        RB2.Enabled = True
        txtV.ReadOnly = False
        cbo21.Enabled = True
        cbo22.Enabled = True
        cbo3.Enabled = True
        cbo4.Enabled = True
        cbo5.Enabled = True
        cbo6.Enabled = True
        cbo6.Visible = False
        Grid1.Height = 78
        txtAS.Text = "0"
        txtAS.ReadOnly = True
        cboWear.Enabled = True
        txtSpacing.ReadOnly = False
        btnCompute.Enabled = True
        lblRailCond.Enabled = True
        lblRailCond.Visible = True
        lblWear.Visible = False
        cboWear.Visible = False
        ' After lblRailCond is clicked the wear list opens at 6.
        cboWear.Text = "6"

        ' Compute stays off until btnOver closes a new axle list, even though it was enabled a few
        ' lines above.
        btnCompute.Enabled = False

        ' btnEnter reads its index from txtAN, so new axles overwrite from slot 1; stale slots
        ' above the new intN are never read.
        txtAN.Text = "1"
        txtAL.ReadOnly = False
        txtAS.ReadOnly = False
        btnEnter.Enabled = True
        btnOver.Enabled = True
        txtStrH11.Text = ""
        txtStrH12.Text = ""
        txtStrH13.Text = ""
        txtstrH14.Text = ""
        txtstrH15.Text = ""

        txtStrF11.Text = ""
        txtStrF12.Text = ""
        txtStrF13.Text = ""
        txtstrF14.Text = ""
        txtstrF15.Text = ""

    End Sub

    Private Sub btnOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOver.Click
        'intN now holds the number of the last axle entered
        intN = intN - 1
        ' This is the only handler that turns Compute on, so the axle list must be closed before a
        ' run.
        btnCompute.Enabled = True
        txtAN.ReadOnly = True
        txtAL.ReadOnly = True
        txtAS.ReadOnly = True
        btnEnter.Enabled = False
        btnOver.Enabled = False
        txtAN.Text = ""
        txtAN.Text = ""
        txtAN.Text = ""
    End Sub

    Private Sub lblRailCond_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRailCond.Click
        ' On Meter Gauge the click is ignored, so wear stays at 5%.
        If RB2.Checked = False Then
            lblWear.Visible = True
            cboWear.Visible = True
            lblRailCond.Visible = False
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The capture is taken before the dialog opens, so the copied screen pixels show the form
        ' and not the dialog.
        CaptureScreen()
        PDG1.PrinterSettings = Me.PrintDocument1.PrinterSettings
        If PDG1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PDG1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        ' The earlier capture is disposed before it is replaced, so only one bitmap is held.
        If Memoryimage IsNot Nothing Then Memoryimage.Dispose()
        Memoryimage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(Memoryimage)
        ' Copies whatever is on screen over the form's bounds, border included, so a window
        ' covering the form would be captured too.
        memoryGraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()
    End Sub

    Private Sub printDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        e.Graphics.DrawImage(Memoryimage, 0, 0)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The Date is turned into text by implicit conversion, in the current culture's format.
        lblTime.Text = Date.Now
    End Sub
End Class
