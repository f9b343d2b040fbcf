' Checks whether a rail section can carry a chosen locomotive or wagon at a given speed.
' btnCompute_Click validates the inputs and calls Calculations. Calculations loads the section's
' properties and the stock's axle loads, positions and impact table, then sums every axle's
' influence on every other axle to get the largest moment and load, turns them into top and bottom
' stresses, and compares the totals with a limit picked by track type and UTS. If the limit is
' exceeded it can repeat the whole pass at speeds 5 km/h lower, down to 30, writing the first pass
' to row 1 and the last reduced pass to row 2. All working values live in class fields shared by
' these routines, and only Reset unlocks the inputs after a successful run.
Partial Class Form2
    ''' <summary>
    ''' Axle loads by axle, indexes 1 to intN, with slot 0 unused; Rolling_Stock_Details fills them
    ''' and the wheel loads and sngMAXAL read them.
    ''' </summary>
    Private sngAL(20) As Single
    ''' <summary>
    ''' Axle positions with the first axle at 0; only differences between them are used, as pair
    ''' distances in sngX5 and gaps in sngX1.
    ''' </summary>
    Private sngX(20) As Single
    ''' <summary>
    ''' Per axle, the influence sum of every axle's sngP1 part built with sngB1; restarted from 0 on
    ''' each pass of the speed loop and then scaled by 1.1.
    ''' </summary>
    Private sngTVI(20) As Single
    ''' <summary>
    ''' sngX5(i, j) is the distance between axles i and j, so it is symmetric with a zero diagonal.
    ''' </summary>
    Private sngX5(20, 20) As Single
    ''' <summary>
    ''' Same as sngTVI, but for the sngP2 parts and built with sngB2.
    ''' </summary>
    Private sngTVE(20) As Single
    ''' <summary>
    ''' Per axle wheel load: half the axle load raised by the impact factor.
    ''' </summary>
    Private sngW(20) As Single
    ''' <summary>
    ''' The part of each wheel load up to sngWI.
    ''' </summary>
    Private sngP1(20) As Single
    ''' <summary>
    ''' The part of each wheel load above sngWI, or 0 when there is none.
    ''' </summary>
    Private sngP2(20) As Single
    ''' <summary>
    ''' Per axle moment, each part's influence sum divided by four times its own B value.
    ''' </summary>
    Private sngBM(20) As Single
    ''' <summary>
    ''' sngX1(i) is the gap from axle i - 1 to axle i; sngX1(1) is set to 0.
    ''' </summary>
    Private sngX1(20) As Single
    ''' <summary>
    ''' Sum of sngTVI and sngTVE per axle; its largest value feeds sngMT1.
    ''' </summary>
    Private sngTV(20) As Single
    ''' <summary>
    ''' Hold MsgBox results; only intP3 is read, by btnCompute_Click, to learn that Calculations
    ''' stopped on missing input. All three are cleared at the start of each Compute and by Reset.
    ''' </summary>
    Private intP1 As Integer
    Private intP2 As Integer
    Private intP3 As Integer
    ''' <summary>
    ''' Impact factor by speed slot, slot k standing for about 5 × (k + 5) km/h, so slot 1 is 30
    ''' km/h and slot 15 is 100 km/h.
    ''' </summary>
    Private sngSF(30) As Single
    ''' <summary>
    ''' BOXN axle load, 22.9 unless the user gives another value; shown in txtBOXN.
    ''' </summary>
    Private sngAld As Single
    Private strFI As String
    Private strCond As String
    Private strRS As String
    ''' <summary>
    ''' Y or N after each pass; only the six track type and UTS pairs in Calculations set it, so any
    ''' other pair leaves the value from before.
    ''' </summary>
    Private strFit As String
    Private strAld As String
    Private sngV As Single
    ''' <summary>
    ''' Wear percentage; picks the row of the 52Kg and 60Kg tables.
    ''' </summary>
    Private sngPER As Single
    ''' <summary>
    ''' Sleeper spacing from txtSpacing, or forced by the concrete sleeper choices; only the sngMT3
    ''' moment uses it.
    ''' </summary>
    Private sngL As Single
    ''' <summary>
    ''' sngUI and sngUE feed sngB1 and sngB2, and sngWI is the share of each wheel load that goes
    ''' with sngUI; BG sets them by sleeper type, MG to one fixed set.
    ''' </summary>
    Private sngUI As Single
    Private sngUE As Single
    Private sngWI As Single
    ''' <summary>
    ''' cbo3 and cbo4 texts, matched exactly against FREE, SWR or LWR and 72 or 90 to pick the
    ''' stress limit.
    ''' </summary>
    Private strTRTY As String
    Private strUTS As String
    Private strSec As String
    ''' <summary>
    ''' Retry flag of the speed loop: Y repeats the pass at a lower speed.
    ''' </summary>
    Private strY2 As String
    Private sngE As Single
    ''' <summary>
    ''' Section properties from Rail_sec_Properties: sngIXX enters the B values, sngZT and sngZB
    ''' divide the maximum moment, sngK1 and sngK2 scale sngMT1 and sngMT2, sngHF enters sngMT2, and
    ''' sngZ3 and sngZ4 divide sngMT3.
    ''' </summary>
    Private sngIXX As Single
    Private sngZT As Single
    Private sngZB As Single
    ''' <summary>
    ''' Fourth roots of sngUI and sngUE over 4 × sngE × sngIXX; each sets how fast its part's
    ''' influence fades with distance.
    ''' </summary>
    Private sngB1 As Single
    Private sngB2 As Single
    Private sngIF As Single
    ''' <summary>
    ''' π / (4B), the distance at which exp(-Bx)(cos Bx - sin Bx) reaches zero; six times it is the
    ''' gap limit tested in the 1.1 scaling.
    ''' </summary>
    Private sngX1E As Single
    Private sngX1I As Single
    Private sngMAXAL As Single
    Private sngMAXBM As Single
    Private sngMAXTV As Single
    ''' <summary>
    ''' Loop indexes kept as fields and shared by the routines; each For sets them afresh.
    ''' </summary>
    Private intI As Integer
    Private intJ As Integer
    ''' <summary>
    ''' Number of axles, 4 or 6 in the listed stock; 0 means no stock matched.
    ''' </summary>
    Private intN As Integer
    ''' <summary>
    ''' Pass count of the speed loop: 0 on the first pass, which alone fills row 1 and may prompt
    ''' for a retry.
    ''' </summary>
    Private intK12 As Integer
    Private intPress As Integer
    Private sngK1 As Single
    Private sngK2 As Single
    Private sngHF As Single
    Private sngZ3 As Single
    Private sngZ4 As Single
    Private sngMT1 As Single
    Private sngMT2 As Single
    Private sngMT3 As Single
    ''' <summary>
    ''' Stress terms per edge: R from the maximum moment, 1 from sngMT1, 3 from sngMT2, 4 from
    ''' sngMT3, and F the total.
    ''' </summary>
    Private sngTOPSTR As Single
    Private sngTOPST1 As Single
    Private sngTOPST3 As Single
    Private sngTOPST4 As Single
    Private sngTOPSTF As Single
    Private sngBOTSTR As Single
    Private sngBOTST1 As Single
    Private sngBOTST2 As Single
    Private sngBOTST3 As Single
    Private sngBOTST4 As Single
    Private sngBOTSTF As Single
    ''' <summary>
    ''' Form snapshot taken by CaptureScreen and drawn by the PrintPage handler; kept between prints
    ''' and disposed when replaced.
    ''' </summary>
    Private memoryimage As Bitmap

    ''' <summary>
    ''' Validates speed and rail section, copies inputs into fields and runs Calculations; only on
    ''' success does it lock the inputs and enable Print, Close and Reset.
    ''' </summary>
    Private Sub btnCompute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCompute.Click
        ' Cleared first so a failure left over from an earlier Compute does not stop this one at
        ' the intP3 check.
        intP1 = 0
        intP2 = 0
        intP3 = 0
        If txtV.Text = "" Then
            intP1 = MsgBox("Give Speed!", , "Speed  not selected")
            Return
        End If
        ' "Rail Section" is the placeholder Text set in the designer and by Reset. The section box
        ' of the chosen gauge, or with no gauge chosen either box, must differ from it.
        If (cbo21.Text = "Rail Section" And Not RB2.Checked) Or (cbo22.Text = "Rail Section" And Not RB1.Checked) Then
            intP2 = MsgBox("Give Rail Section!", , "Rail Section  not selected")
            Return
        End If
        ' Val reads the leading number, so "100 km/h" gives 100 and text with no number gives 0,
        ' which the range check in Calculations rejects.
        sngV = Val(txtV.Text)
        strTRTY = cbo3.Text
        strUTS = cbo4.Text
        ' The stock list of the checked gauge supplies the name matched in Rolling_Stock_Details.
        If RB1.Checked Then
            strRS = cboRSB.Text
        ElseIf RB2.Checked Then
            strRS = cboRSM.Text
        End If
        Call Calculations()
        ' Calculations sets intP3 to its MsgBox's Ok only when sleeper spacing, the rolling stock or
        ' a speed in its impact table is missing.
        If intP3 = MsgBoxResult.Ok Then Return
        ' The inputs are locked so the shown results stay matched to them until Reset.
        btnPrint.Enabled = True
        btnClose.Enabled = True
        btnReset.Enabled = True
        RB1.Enabled = False
        RB2.Enabled = False
        txtV.ReadOnly = True
        cboRSB.Enabled = False
        cboRSM.Enabled = False
        cbo21.Enabled = False
        cbo22.Enabled = False
        cbo3.Enabled = False
        cbo4.Enabled = False
        cbo5.Enabled = False
        cboWear.Enabled = False
        txtSpacing.ReadOnly = True
        btnCompute.Enabled = False
        lblRailCond.Enabled = False

    End Sub
    ''' <summary>
    ''' Fills the sleeper and section constants, loads the stock, checks the speed slot, then runs
    ''' the stress pass in a loop, lowering the speed while the user asks. Each early Return sets
    ''' intP3 so btnCompute_Click leaves the inputs editable.
    ''' </summary>
    Private Sub Calculations()
        ' The label is hidden only after the user clicked it to choose a wear. Its visibility
        ' therefore decides between cboWear and the default 5%, which also stands while cboWear
        ' holds no number.
        If lblRailCond.Visible = False And Val(cboWear.Text) <> 0 Then
            sngPER = Val(cboWear.Text)
        Else
            sngPER = 5
        End If
        ' Read before the sleeper branches, which may overwrite it for concrete sleepers and write
        ' it back to txtSpacing, so the empty check below passes for them.
        sngL = Val(txtSpacing.Text)
        ' Only BG has sleeper types; a cbo5 text other than the three listed leaves sngUI, sngUE
        ' and sngWI as they were.
        If RB1.Checked = True And RB1.Text = "BG" Then
            If cbo5.Text = "1.Wooden/Metal" Then
                sngUI = 75
                sngUE = 300
                sngWI = 4
            ElseIf cbo5.Text = "2.Concrete 1540 per km" Then
                sngUI = 125
                sngUE = 425
                sngWI = 4
                ' For the 1540 per km sleeper the spacing depends on track type: LWR gives 65, any
                ' other type 68.
                If cbo3.Text = "LWR" Then
                    sngL = 65
                Else
                    sngL = 68
                End If
                txtSpacing.Text = sngL
            ElseIf cbo5.Text = "3.Concrete 1660 per km" Then
                sngUI = 135
                sngUE = 540
                sngWI = 4
                sngL = 60
                txtSpacing.Text = "60"
            End If
        End If
        If txtSpacing.Text = "" Then
            intP3 = MsgBox("Repeat after giving Sleeper Spacing!", , "You Forgot to give sleeper Spacing !")
            Return
        End If

        ' MG has one fixed set of constants and no sleeper type choice.
        If RB2.Checked = True And RB2.Text = "MG" Then
            sngUI = 50
            sngUE = 250
            sngWI = 3
        End If
        sngE = 2110000

        ' Both must run before sngB1, sngB2 and sngSF are used below. A stock name that matches no
        ' case leaves no axles, and the slots its table does not fill read 0, rather than keeping
        ' an earlier stock's values.
        intN = 0
        ReDim sngSF(30)
        Rail_sec_Properties()
        Rolling_Stock_Details()
        If intN = 0 Then
            intP3 = MsgBox("Give Rolling Stock!", , "Rolling Stock not selected")
            Return
        End If
        ' Slots 1 to 30 hold speeds above 27.5 up to 177.5 km/h (CInt rounds halves to even); a
        ' speed outside them or the stock's table, or text with no number, has no impact factor.
        If sngV <= 27.5 OrElse sngV > 177.5 OrElse sngSF(CInt((sngV / 5) - 5)) = 0 Then
            intP3 = MsgBox("Give Speed within the Impact Factor table!", , "Speed out of range")
            Return
        End If

        ' Two nested square roots take the fourth root. Example: 52Kg at 5% wear with sngUI = 125
        ' gives 125 / (4 × 2110000 × 1942.2) ≈ 7.63e-9, whose fourth root is about 0.00934.
        sngB1 = Math.Sqrt(Math.Sqrt((sngUI / (4 * sngE * sngIXX))))
        sngB2 = Math.Sqrt(Math.Sqrt((sngUE / (4 * sngE * sngIXX))))
        intK12 = 0
        strY2 = "Y"
        Do While strY2 = "Y"
            ' Read from the same slot the range check used, recomputed each pass as sngV drops.
            ' Every table fills its slots from 1 upward, so a lower speed always finds a factor;
            ' 100 km/h is slot 15, 95 is slot 14.
            sngIF = sngSF(CInt((sngV / 5) - 5))
            For intI = 1 To intN
                ' Example: BOXN at 22.9 with factor 0.47 gives 0.5 × 22.9 × 1.47 ≈ 16.83.
                sngW(intI) = 0.5 * sngAL(intI) * (1 + sngIF)
            Next intI
            For intI = 1 To intN
                ' Splits the wheel load at sngWI: with sngWI = 4 the 16.83 above gives sngP1 = 4
                ' and sngP2 = 12.83, while a wheel load of 3 gives 3 and 0.
                If sngW(intI) <= sngWI Then
                    sngP1(intI) = sngW(intI)
                    sngP2(intI) = 0
                Else
                    sngP1(intI) = sngWI
                    sngP2(intI) = sngW(intI) - sngWI
                End If
            Next intI

            ' For each axle i, sums the influence of every axle j, its own included at distance 0
            ' where the factor is 1. The factor exp(-Bx)(cos Bx - sin Bx) turns negative past π /
            ' (4B), so a distant axle lowers the sum.
            For intI = 1 To intN
                sngTVI(intI) = 0
                sngTVE(intI) = 0
                For intJ = 1 To intN
                    sngX5(intI, intJ) = Math.Abs(sngX(intJ) - sngX(intI))
                    sngTVI(intI) = sngTVI(intI) + (1000 * (sngP1(intJ) * Math.Exp(-sngB1 * sngX5(intI, intJ)) * (Math.Cos(sngB1 * sngX5(intI, intJ)) - Math.Sin(sngB1 * sngX5(intI, intJ)))))
                    sngTVE(intI) = sngTVE(intI) + (1000 * (sngP2(intJ) * Math.Exp(-sngB2 * sngX5(intI, intJ)) * (Math.Cos(sngB2 * sngX5(intI, intJ)) - Math.Sin(sngB2 * sngX5(intI, intJ)))))
                Next intJ
            Next intI

            sngX1I = 3.14159 / (4 * sngB1)
            sngX1E = 3.14159 / (4 * sngB2)
            ' The last axle is scaled by 1.1 here; the gap tests below never touch index intN.
            sngTVI(intN) = 1.1 * sngTVI(intN)
            sngTVE(intN) = 1.1 * sngTVE(intN)
            sngX1(1) = 0
            ' Step i scales axle i when its gap exceeds the limit, and step i + 1 scales it when
            ' the gap does not, so axles 2 to intN - 2 are scaled once. Axle 1 is scaled at step 2
            ' because sngX1(1) is 0. Example: with sngX1I ≈ 84, the limit is about 504, and WAP5's
            ' gaps 280, 740 and 280 scale axles 1, 2 and 3 once each.
            For intI = 2 To intN - 1
                sngX1(intI) = Math.Abs(sngX(intI) - sngX(intI - 1))
                If sngX1(intI) > (6 * sngX1I) Then
                    sngTVI(intI) = 1.1 * sngTVI(intI)
                End If
                If sngX1(intI - 1) <= 6 * sngX1I Then
                    sngTVI(intI - 1) = 1.1 * sngTVI(intI - 1)
                End If
                If sngX1(intI) > (6 * sngX1E) Then
                    sngTVE(intI) = 1.1 * sngTVE(intI)
                End If
                If sngX1(intI - 1) <= 6 * sngX1E Then
                    sngTVE(intI - 1) = 1.1 * sngTVE(intI - 1)
                End If
            Next intI
            sngX1(intN) = Math.Abs(sngX(intN) - sngX(intN - 1))

            ' Axle intN - 1 is scaled here when the last gap exceeds the limit or its own gap does
            ' not; with the loop's test it is scaled twice only when both gaps exceed the limit.
            If (sngX1(intN) > 6 * sngX1I) Or (sngX1(intN - 1) <= (6 * sngX1I)) Then
                sngTVI(intN - 1) = 1.1 * sngTVI(intN - 1)
            End If

            If (sngX1(intN) > 6 * sngX1E) Or (sngX1(intN - 1) <= (6 * sngX1E)) Then
                sngTVE(intN - 1) = 1.1 * sngTVE(intN - 1)
            End If
            For intI = 1 To intN
                sngTV(intI) = sngTVI(intI) + sngTVE(intI)
                ' Each part's influence sum divided by 4B gives its moment, and the two parts add.
                sngBM(intI) = (sngTVI(intI) / (4 * sngB1)) + (sngTVE(intI) / (4 * sngB2))
            Next intI
            ' Maxima are taken after the 1.1 scaling, over axles 1 to intN only.
            sngMAXBM = sngBM(1)
            sngMAXTV = sngTV(1)
            For intI = 2 To intN
                If sngMAXBM <= sngBM(intI) Then
                    sngMAXBM = sngBM(intI)
                End If

                If sngMAXTV <= sngTV(intI) Then
                    sngMAXTV = sngTV(intI)
                End If
            Next intI
            ' The maximum moment over the section's top and bottom values, divided by 100, gives
            ' the R terms.
            sngTOPSTR = sngMAXBM / (sngZT * 100)
            sngBOTSTR = sngMAXBM / (sngZB * 100)
            ' sngMT1 is 0.75 × the largest sngTV; scaled by sngK1 and sngK2 and divided by 100 it
            ' gives the 1 terms.
            sngMT1 = 0.5 * sngMAXTV * 1.5
            sngTOPST1 = sngMT1 * sngK1 / 100
            sngBOTST1 = sngMT1 * sngK2 / 100

            'Dynamic Stresses
            sngMAXAL = sngAL(1)
            For intI = 2 To intN
                If sngMAXAL <= sngAL(intI) Then
                    sngMAXAL = sngAL(intI)
                End If
            Next intI
            ' Depends on the heaviest axle and the section's sngHF, not on speed: with sngMAXAL =
            ' 22.9 the factor 0.85 × (1 + 22.9 / 3) is about 7.34.
            sngMT2 = 0.85 * (1 + (sngMAXAL / 3)) * sngHF * 1000 / 4
            sngTOPST3 = sngMT2 * sngK1 / 100
            sngBOTST3 = sngMT2 * sngK2 / 100

            ' Same load factor, times the sleeper spacing instead of sngHF and divided by 8
            ' instead of 4.
            sngMT3 = 0.85 * (1 + (sngMAXAL / 3)) * sngL * 1000 / 8
            sngTOPST4 = sngMT3 / (sngZ3 * 100)
            sngBOTST4 = sngMT3 / (sngZ4 * 100)

            ' The sngMT1 and sngMT2 terms enter with opposite signs at the top and bottom edges,
            ' while the R and sngMT3 terms add at both.
            sngTOPSTF = sngTOPSTR - sngTOPST1 + sngTOPST3 + sngTOPST4
            sngBOTSTF = sngBOTSTR + sngBOTST1 - sngBOTST3 + sngBOTST4
            ' Row 1 shows the first pass at the typed speed; row 2 and Panel2 appear from the
            ' second pass and are overwritten on each further pass, so they end with the last
            ' reduced speed.
            If intK12 = 0 Then
                Me.txtV1.Text = Format(sngV, "###")
                Me.txtIF1.Text = Format(sngIF, "#.##")
                Me.txtStrH11.Text = Format(sngTOPSTR, "###.##")
                Me.txtStrF11.Text = Format(sngBOTSTR, "###.##")
                Me.txtStrH12.Text = Format(sngTOPST1, "###.##")
                Me.txtstrF12.Text = Format(sngBOTST1, "###.##")
                Me.txtStrH13.Text = Format(sngTOPST3, "###.##")
                Me.txtstrF13.Text = Format(sngBOTST3, "###.##")
                Me.txtstrH14.Text = Format(sngTOPST4, "###.##")
                Me.txtstrF14.Text = Format(sngBOTST4, "###.##")
                Me.txtstrH15.Text = Format(sngTOPSTF, "###.##")
                Me.txtstrF15.Text = Format(sngBOTSTF, "###.##")

            Else
                Me.Panel2.Visible = True
                Me.txtV2.Visible = True
                Me.txtIF2.Visible = True
                Me.txtV2.Text = Format(sngV, "###")
                Me.txtIF2.Text = Format(sngIF, "#.##")
                Me.txtStrH21.Visible = True
                Me.txtStrF21.Visible = True
                Me.txtStrH22.Visible = True
                Me.txtStrF22.Visible = True
                Me.txtStrH23.Visible = True
                Me.txtStrF23.Visible = True
                Me.lblStr.Visible = True
                Me.lblHF2.Visible = True
                Me.txtStrH21.Text = Format(sngTOPSTR, "###.##")
                Me.txtStrF21.Text = Format(sngBOTSTR, "###.##")
                Me.txtStrH22.Text = Format(sngTOPST1, "###.##")
                Me.txtStrF22.Text = Format(sngBOTST1, "###.##")
                Me.txtStrH23.Text = Format(sngTOPST3, "###.##")
                Me.txtStrF23.Text = Format(sngBOTST3, "###.##")
                Me.txtstrH24.Text = Format(sngTOPST4, "###.##")
                Me.txtstrF24.Text = Format(sngBOTST4, "###.##")
                Me.txtstrH25.Text = Format(sngTOPSTF, "###.##")
                Me.txtstrF25.Text = Format(sngBOTSTF, "###.##")
            End If
            ' Only BOXN shows the axle load that was used, which may differ from 22.9.
            If strRS = "BOXN" Then
                Me.lblBOXN.Visible = True
                Me.txtBOXN.Visible = True
                Me.txtBOXN.Text = Format(sngAld, "##.##")
            End If

            ' A total equal to the limit counts as failing, at either edge.
            If strTRTY = "FREE" And strUTS = "72" Then
                If sngTOPSTF >= 30.0 Or sngBOTSTF >= 30.0 Then
                    strFit = "N"
                Else
                    strFit = "Y"
                End If
            End If
            If strTRTY = "FREE" And strUTS = "90" Then
                If sngTOPSTF >= 36.2 Or sngBOTSTF >= 36.2 Then
                    strFit = "N"
                Else
                    strFit = "Y"
                End If
            End If
            If strTRTY = "SWR" And strUTS = "72" Then
                If sngTOPSTF >= 24.25 Or sngBOTSTF >= 24.25 Then
                    strFit = "N"
                Else
                    strFit = "Y"
                End If
            End If
            If strTRTY = "SWR" And strUTS = "90" Then
                If sngTOPSTF >= 30.25 Or sngBOTSTF >= 30.25 Then
                    strFit = "N"
                Else
                    strFit = "Y"
                End If
            End If
            If strTRTY = "LWR" And strUTS = "72" Then
                If sngTOPSTF >= 19.25 Or sngBOTSTF >= 19.25 Then
                    strFit = "N"
                Else
                    strFit = "Y"
                End If
            End If
            If strTRTY = "LWR" And strUTS = "90" Then
                If sngTOPSTF >= 25.25 Or sngBOTSTF >= 25.25 Then
                    strFit = "N"
                Else
                    strFit = "Y"
                End If
            End If
            'Now since Stresses are not within Permissible limits Do you want reduced speed stresses ?
            If strFit = "N" And intK12 = 0 Then
                ' Asked only after the first pass; later passes keep the Y already given. Any
                ' reply other than Y, including Cancel's empty string, ends the loop after this
                ' pass.
                strY2 = InputBox("Do You want to check for Reduced Speed  Y/N", "RailStresses not within Permissible limits", "Y")
            End If
            ' Stops at a fit, or once 30 km/h (or a lower speed typed) has been checked. A step
            ' never goes below 30, so a speed that is not a multiple of 5 also ends at 30.
            If strFit = "Y" Or sngV <= 30 Then strY2 = "N"
            'And ask for reduced speed !
            If strY2 = "Y" Then sngV = Math.Max(sngV - 5, 30)
            ' Counted after each pass, so every later pass writes to row 2.
            intK12 = intK12 + 1
            'Repeat Calculations for following above Conditions
        Loop
        ' sngV now holds the last speed checked, so a fit above 30 is the highest fitting speed in
        ' 5 km/h steps. A failing result above 30 km/h, where the retry was declined, and a result
        ' at a speed typed below 30 match none of these branches.
        If strFit = "Y" And sngV > 30 Then
            intPress = MsgBox("Stresses within limits", MsgBoxStyle.Information, "Rail Stresses")
        ElseIf strFit = "N" And sngV = 30 Then
            intPress = MsgBox("Stresses not within limits even at 30 km/h", MsgBoxStyle.Critical, "Rail Stresses")
            Me.lblCaution.ForeColor = Color.Red
        ElseIf strFit = "Y" And sngV = 30 Then
            intPress = MsgBox("Stresses within Limits at 30 km/h ", , "Rail Stresses")
        End If

        ' The label repeats the message box outcome, with the same three cases.
        If strFit = "Y" And sngV > 30 Then
            Me.lblCaution.Text = "Stresses within limits !"
        ElseIf strFit = "N" And sngV = 30 Then
            Me.lblCaution.Text = "Stresses not within limits even at 30 km/h !"
            Me.lblCaution.ForeColor = Color.Red
        ElseIf strFit = "Y" And sngV = 30 Then
            Me.lblCaution.Text = "Stresses within Limits at 30 km/h !"
        End If

    End Sub
    ''' <summary>
    ''' Sets the eight section properties for the chosen gauge and section text; a text or wear that
    ''' matches no branch leaves them as the previous run left them.
    ''' </summary>
    Private Sub Rail_sec_Properties()
        ' Only the chosen gauge's branch runs, so a section left in the other gauge's box is not used.
        If RB1.Checked = True And RB1.Text = "BG" Then
            ' 90R has no wear rows. Choosing it hides the wear controls and shows the label again,
            ' so later runs use 5% until wear is picked again; this run has already read sngPER
            ' and does not use it here.
            If cbo21.Text = "90R" Then
                Me.lblRailCond.Visible = True
                Me.lblWear.Visible = False
                Me.cboWear.Visible = False
                cboWear.Text = "wear %"
                sngIXX = 1440
                sngZT = 192.465
                sngZB = 212.085
                sngK1 = 0.04353
                sngK2 = 0.03105
                sngHF = 9.909
                sngZ3 = 96.323
                sngZ4 = 47.031
            ElseIf cbo21.Text = "52Kg" Then
                ' Rows exist for whole wear percentages 5 to 10, matching the default 5 and
                ' cboWear's list.
                Select Case sngPER
                    Case 5
                        sngIXX = 1942.2
                        sngZT = 241.65
                        sngZB = 256.95
                        sngK1 = 0.03511
                        sngK2 = 0.0247
                        sngHF = 10.958
                        sngZ3 = 108.253
                        sngZ4 = 53.324
                    Case 6
                        sngIXX = 1924.12
                        sngZT = 225.55
                        sngZB = 272.18
                        sngK1 = 0.0318
                        sngK2 = 0.0254
                        sngHF = 10.55
                        sngZ3 = 122.61
                        sngZ4 = 47.64
                    Case 7
                        sngIXX = 1889.4
                        sngZT = 219.34
                        sngZB = 270.45
                        sngK1 = 0.0308
                        sngK2 = 0.0255
                        sngHF = 10.48
                        sngZ3 = 126.91
                        sngZ4 = 46.69
                    Case 8
                        sngIXX = 1855.84
                        sngZT = 213.37
                        sngZB = 268.87
                        sngK1 = 0.0297
                        sngK2 = 0.0256
                        sngHF = 10.41
                        sngZ3 = 132.16
                        sngZ4 = 45.75
                    Case 9
                        sngIXX = 1823.43
                        sngZT = 207.64
                        sngZB = 267.43
                        sngK1 = 0.0285
                        sngK2 = 0.0257
                        sngHF = 10.34
                        sngZ3 = 138.65
                        sngZ4 = 44.81
                    Case 10
                        sngIXX = 1729.14
                        sngZT = 202.13
                        sngZB = 266.15
                        sngK1 = 0.027
                        sngK2 = 0.0259
                        sngHF = 10.28
                        sngZ3 = 146.8
                        sngZ4 = 43.86
                End Select
            ElseIf cbo21.Text = "60Kg" Then
                ' Same wear rows as 52Kg; a wear such as 5.5 or 12 matches no Case.
                Select Case sngPER
                    Case 5
                        sngIXX = 2749.5
                        sngZT = 301.95
                        sngZB = 339.66
                        sngK1 = 0.02986
                        sngK2 = 0.019129
                        sngHF = 12.362
                        sngZ3 = 141.63
                        sngZ4 = 68.39
                    Case 6
                        sngIXX = 2703.41
                        sngZT = 279.79
                        sngZB = 358.65
                        sngK1 = 0.0253
                        sngK2 = 0.021
                        sngHF = 11.67
                        sngZ3 = 164.19
                        sngZ4 = 60.68
                    Case 7
                        sngIXX = 2650.59
                        sngZT = 271.65
                        sngZB = 356.13
                        sngK1 = 0.0241
                        sngK2 = 0.0211
                        sngHF = 11.61
                        sngZ3 = 172.8
                        sngZ4 = 59.4
                    Case 8
                        sngIXX = 2599.35
                        sngZT = 263.81
                        sngZB = 353.8
                        sngK1 = 0.0227
                        sngK2 = 0.0211
                        sngHF = 11.55
                        sngZ3 = 183.83
                        sngZ4 = 58.12
                    Case 9
                        sngIXX = 2549.68
                        sngZT = 256.26
                        sngZB = 351.66
                        sngK1 = 0.0211
                        sngK2 = 0.0212
                        sngHF = 11.49
                        sngZ3 = 198.32
                        sngZ4 = 56.83
                    Case 10
                        sngIXX = 2501.54
                        sngZT = 248.98
                        sngZB = 349.72
                        sngK1 = 0.0193
                        sngK2 = 0.0213
                        sngHF = 11.43
                        sngZ3 = 218
                        sngZ4 = 55.55
                End Select
            End If
        End If
        ' The MG 90R values are the same as the BG 90R ones.
        If RB2.Checked = True And RB2.Text = "MG" Then
            If cbo22.Text = "60R" Then
                sngIXX = 609.111
                sngZT = 103.824
                sngZB = 109.728
                sngK1 = 0.08391
                sngK2 = 0.05318
                sngHF = 7.988
                sngZ3 = 50.98
                sngZ4 = 26.613
            ElseIf cbo22.Text = "75R" Then
                sngIXX = 950.004
                sngZT = 143.352
                sngZB = 152.496
                sngK1 = 0.06045
                sngK2 = 0.03619
                sngHF = 9.256
                sngZ3 = 74.332
                sngZ4 = 37.657
            ElseIf cbo22.Text = "90R" Then
                sngIXX = 1440
                sngZT = 192.465
                sngZB = 212.085
                sngK1 = 0.04353
                sngK2 = 0.03105
                sngHF = 9.909
                sngZ3 = 96.323
                sngZ4 = 47.031
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets intN, the axle loads in sngAL, the axle positions in sngX measured from the first axle,
    ''' and the impact table. Each SF routine writes only its own slots, so the top usable speed is
    ''' 130 km/h for SF1, 105 for SF2, 100 for SF3, 140 for SF4, 100 for SF5 and 100 for YDM4/YDM4A's
    ''' inline table.
    ''' </summary>
    Private Sub Rolling_Stock_Details()
        ' RB1 is tested before RB2. A name missing from the checked gauge's list sets nothing, so
        ' intN stays 0 and Calculations reports missing stock.
        If RB1.Checked = True Then
            Select Case strRS
                Case "WDM1"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 18.3
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 206.1
                    sngX(3) = 412.2
                    sngX(4) = 927.1
                    sngX(5) = 1133.2
                    sngX(6) = 1339.3
                    Call SF1()
                Case "WDM2(18.8t axle load)"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 18.8
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 170.2
                    sngX(3) = 381.0
                    sngX(4) = 902.4
                    sngX(5) = 1113.2
                    sngX(6) = 1283.4
                    Call SF1()
                Case "WDM2(19.5t axle load)"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 19.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 216.0
                    sngX(3) = 389.5
                    sngX(4) = 971.5
                    sngX(5) = 1145
                    sngX(6) = 1361
                    Call SF1()
                Case "WDM4"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 18.8
                    Next intI
                    Call SF1()
                Case "WDG4"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 21.0
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 208.3
                    sngX(3) = 421.7
                    sngX(4) = 1293.4
                    sngX(5) = 1506.82
                    sngX(6) = 1715.12
                    Call SF1()
                Case "WDP2"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 19.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 180
                    sngX(3) = 392
                    sngX(4) = 1054
                    sngX(5) = 1266
                    sngX(6) = 1446
                    Call SF1()
                Case "WDP4"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 19.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 208.28
                    sngX(3) = 421.64
                    sngX(4) = 1302.3
                    sngX(5) = 1515.62
                    sngX(6) = 1723.9
                    Call SF1()
                Case "WAP1"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 19.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 173.5
                    sngX(3) = 389.5
                    sngX(4) = 1049.5
                    sngX(5) = 1265.5
                    sngX(6) = 1439
                    Call SF1()
                Case "WAP4"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 18.8
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 173.5
                    sngX(3) = 389.5
                    sngX(4) = 1049.5
                    sngX(5) = 1265.5
                    sngX(6) = 1439
                    Call SF1()
                Case "WAP5"
                    ' With intN = 4 only slots 1 to 4 of sngAL and sngX are read, so values left
                    ' in slots 5 and 6 by a six-axle stock have no effect.
                    intN = 4
                    For intI = 1 To 4
                        sngAL(intI) = 19.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 280
                    sngX(3) = 1020
                    sngX(4) = 1300
                    Call SF1()
                Case "WAP6"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 19.0
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 130
                    sngX(3) = 342
                    sngX(4) = 1004
                    sngX(5) = 1216
                    sngX(6) = 1346
                    Call SF1()
                Case "WAP7"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 20.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 185
                    sngX(3) = 370
                    sngX(4) = 1200
                    sngX(5) = 1385
                    sngX(6) = 1570
                    Call SF1()
                Case "WAG1"
                    intN = 4
                    For intI = 1 To 4
                        sngAL(intI) = 21.3
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 260
                    sngX(3) = 1040
                    sngX(4) = 1300
                    Call SF1()
                Case "WAG2"
                    intN = 4
                    For intI = 1 To 4
                        sngAL(intI) = 21.3
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 240
                    sngX(3) = 1005
                    sngX(4) = 1245
                    Call SF1()
                Case "WAG3"
                    intN = 4
                    For intI = 1 To 4
                        sngAL(intI) = 21.83
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 260
                    sngX(3) = 1040
                    sngX(4) = 1300

                    Call SF1()
                Case "WAG4"
                    intN = 4
                    For intI = 1 To 6
                        sngAL(intI) = 21.9
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 260
                    sngX(3) = 1040
                    sngX(4) = 1300
                    Call SF1()
                Case "WAG5"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 19.8
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 170.2
                    sngX(3) = 381
                    sngX(4) = 1108.8
                    sngX(5) = 1319.6
                    sngX(6) = 1489.8
                    Call SF1()
                Case "WAG6A"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 20.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 270
                    sngX(3) = 540
                    sngX(4) = 810
                    sngX(5) = 1080
                    sngX(6) = 1350
                    Call SF1()
                Case "WAG6B"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 20.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 280
                    sngX(3) = 665
                    sngX(4) = 945
                    sngX(5) = 1330
                    sngX(6) = 1610
                    Call SF1()
                Case "WAG6C"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 20.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 220
                    sngX(3) = 440
                    sngX(4) = 1190
                    sngX(5) = 1410.6
                    sngX(6) = 1630
                    Call SF1()
                Case "WAG7(22t axle load)"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 22.0
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 190
                    sngX(3) = 380
                    sngX(4) = 1169
                    sngX(5) = 1359
                    sngX(6) = 1549
                    Call SF1()
                Case "WAG7(20.5t axle load)"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 20.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 190
                    sngX(3) = 380
                    sngX(4) = 1169
                    sngX(5) = 1359
                    sngX(6) = 1549
                    Call SF1()
                Case "WAG9"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 20.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 185
                    sngX(3) = 370
                    sngX(4) = 1200
                    sngX(5) = 1385
                    sngX(6) = 1570
                    Call SF1()
                Case "WAG9H"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 22.5
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 185
                    sngX(3) = 370
                    sngX(4) = 1200
                    sngX(5) = 1385
                    sngX(6) = 1570
                    Call SF1()
                Case "WAM4"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 18.8
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 170.2
                    sngX(3) = 381
                    sngX(4) = 1108.8
                    sngX(5) = 1319.6
                    sngX(6) = 1489.8
                    Call SF1()
                ' WP and WG have unequal axle loads, so the heaviest axle, not the first, sets
                ' sngMAXAL.
                Case "WP"
                    intN = 6
                    sngAL(1) = 13.88
                    sngAL(2) = 13.97
                    sngAL(3) = 18.87
                    sngAL(4) = 18.78
                    sngAL(5) = 18.82
                    sngAL(6) = 18.82
                    sngX(1) = 0
                    sngX(2) = 243.8
                    sngX(3) = 426.7
                    sngX(4) = 613.4
                    sngX(5) = 800.1
                    sngX(6) = 1104.9
                    Call SF2()
                Case "WG"
                    intN = 6
                    sngAL(1) = 11.278
                    sngAL(2) = 18.44
                    sngAL(3) = 18.716
                    sngAL(4) = 18.716
                    sngAL(5) = 18.745
                    sngAL(6) = 17.424
                    sngX(1) = 0
                    sngX(2) = 279.4
                    sngX(3) = 448.3
                    sngX(4) = 617.2
                    sngX(5) = 800.1
                    sngX(6) = 1104.9
                    Call SF2()
                Case "ICF"
                    intN = 4
                    For intI = 1 To 4
                        sngAL(intI) = 16.25
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 289.6
                    sngX(3) = 1234.5
                    sngX(4) = 1524.1
                    Call SF4()
                Case "LHB"
                    intN = 4
                    For intI = 1 To 4
                        sngAL(intI) = 16.25
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 256.0
                    sngX(3) = 1234.0
                    sngX(4) = 1490
                    Call SF4()
                Case "IRS"
                    intN = 4
                    For intI = 1 To 4
                        sngAL(intI) = 13.00
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 304.80
                    sngX(3) = 1249.70
                    sngX(4) = 1554.50
                    Call SF4()
                Case "BOX/BOXC"
                    intN = 4
                    For intI = 1 To 4
                        sngAL(intI) = 20.32
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 200
                    sngX(3) = 880
                    sngX(4) = 1080
                    Call SF3()
                Case "BOXN"
                    intN = 4
                    sngAld = 22.9
                    ' Asked once per Compute, since this runs before the retry loop. Only a reply
                    ' with a leading number above 0 changes the load; "NO", Cancel's empty reply
                    ' or other text keeps 22.9 t.
                    strAld = InputBox("BOXN Wagon Default axle load is 22.9 tonnes! Give Revised Value if you desire to change it", "Change axle load?", "NO")
                    If Val(strAld) > 0 Then
                        sngAld = Val(strAld)
                    End If
                    For intI = 1 To 4
                        sngAL(intI) = sngAld
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 200
                    sngX(3) = 652.4
                    sngX(4) = 852.4
                    Call SF3()
                Case "BRN/BRH"
                    intN = 4
                    For intI = 1 To 4
                        sngAL(intI) = 20.32
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 200.0
                    sngX(3) = 914.4
                    sngX(4) = 1114.4
                    Call SF3()
                Case "BOB"
                    intN = 4
                    For intI = 1 To 4
                        sngAL(intI) = 22.90
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 182.9
                    sngX(3) = 883.9
                    sngX(4) = 1066.8
                    Call SF3()
                ' Either label takes the same data.
                Case "BOBX/BOBS", "BOBS/BOBS"
                    intN = 4
                    For intI = 1 To 4
                        sngAL(intI) = 22.9
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 182.9
                    sngX(3) = 711.2
                    sngX(4) = 894.1
                    Call SF3()
            End Select

        ElseIf RB2.Checked = True Then
            Select Case strRS
                ' Fills its impact table inline, slots 1 to 15, instead of calling an SF routine.
                Case "YDM4/YDM4A"
                    intN = 6
                    For intI = 1 To 6
                        sngAL(intI) = 12
                    Next intI
                    sngX(1) = 0
                    sngX(2) = 167.6
                    sngX(3) = 350.5
                    sngX(4) = 797.5
                    sngX(5) = 980.4
                    sngX(6) = 1148
                    sngSF(1) = 0.15
                    sngSF(2) = 0.16
                    sngSF(3) = 0.17
                    sngSF(4) = 0.18
                    sngSF(5) = 0.19
                    sngSF(6) = 0.2
                    sngSF(7) = 0.22
                    sngSF(8) = 0.23
                    sngSF(9) = 0.24
                    sngSF(10) = 0.25
                    sngSF(11) = 0.27
                    sngSF(12) = 0.28
                    sngSF(13) = 0.3
                    sngSF(14) = 0.32
                    sngSF(15) = 0.33
                Case "YP"
                    intN = 6
                    sngAL(1) = 7.85
                    sngAL(2) = 8.18
                    sngAL(3) = 10
                    sngAL(4) = 10.56
                    sngAL(5) = 10.71
                    sngAL(6) = 10.1
                    sngX(1) = 0
                    sngX(2) = 190.5
                    sngX(3) = 337.8
                    sngX(4) = 490.2
                    sngX(5) = 642.6
                    sngX(6) = 906.8
                    Call SF5()
                Case "YG"
                    intN = 6
                    sngAL(1) = 6.9
                    sngAL(2) = 10.6
                    sngAL(3) = 10.54
                    sngAL(4) = 10.61
                    sngAL(5) = 10.6
                    sngAL(6) = 9.48
                    sngX(1) = 0
                    sngX(2) = 228.65
                    sngX(3) = 365.8
                    sngX(4) = 502.95
                    sngX(5) = 640.1
                    sngX(6) = 899.2
                    Call SF5()

            End Select
        End If
    End Sub
    ''' <summary>
    ''' Slots 1 to 21, about 30 to 130 km/h, rising with speed and holding at 0.5 from slot 19.
    ''' </summary>
    Private Sub SF1()
        sngSF(1) = 0.25
        sngSF(2) = 0.27
        sngSF(3) = 0.3
        sngSF(4) = 0.32
        sngSF(5) = 0.35
        sngSF(6) = 0.37
        sngSF(7) = 0.4
        sngSF(8) = 0.42
        sngSF(9) = 0.44
        sngSF(10) = 0.45
        sngSF(11) = 0.46
        sngSF(12) = 0.47
        sngSF(13) = 0.475
        sngSF(14) = 0.48
        sngSF(15) = 0.485
        sngSF(16) = 0.49
        sngSF(17) = 0.492
        sngSF(18) = 0.495
        sngSF(19) = 0.5
        sngSF(20) = 0.5
        sngSF(21) = 0.5
    End Sub
    ''' <summary>
    ''' Slots 1 to 16, about 30 to 105 km/h; WP and WG use it.
    ''' </summary>
    Private Sub SF2()
        sngSF(1) = 0.34
        sngSF(2) = 0.36
        sngSF(3) = 0.38
        sngSF(4) = 0.41
        sngSF(5) = 0.44
        sngSF(6) = 0.46
        sngSF(7) = 0.48
        sngSF(8) = 0.51
        sngSF(9) = 0.53
        sngSF(10) = 0.56
        sngSF(11) = 0.59
        sngSF(12) = 0.62
        sngSF(13) = 0.65
        sngSF(14) = 0.68
        sngSF(15) = 0.73
        sngSF(16) = 0.77

    End Sub
    ''' <summary>
    ''' Slots 1 to 15, about 30 to 100 km/h; BOX/BOXC, BOXN, BRN/BRH, BOB and BOBX/BOBS use it.
    ''' </summary>
    Private Sub SF3()
        sngSF(1) = 0.37
        sngSF(2) = 0.38
        sngSF(3) = 0.4
        sngSF(4) = 0.42
        sngSF(5) = 0.44
        sngSF(6) = 0.45
        sngSF(7) = 0.47
        sngSF(8) = 0.48
        sngSF(9) = 0.505
        sngSF(10) = 0.53
        sngSF(11) = 0.55
        sngSF(12) = 0.57
        sngSF(13) = 0.62
        sngSF(14) = 0.65
        sngSF(15) = 0.72
    End Sub
    ''' <summary>
    ''' Slots 1 to 23, about 30 to 140 km/h; values rise to 0.72 at slot 18, about 115 km/h, and are
    ''' lower in slots 19 to 23.
    ''' </summary>
    Private Sub SF4()
        sngSF(1) = 0.32
        sngSF(2) = 0.33
        sngSF(3) = 0.35
        sngSF(4) = 0.37
        sngSF(5) = 0.385
        sngSF(6) = 0.4
        sngSF(7) = 0.41
        sngSF(8) = 0.43
        sngSF(9) = 0.45
        sngSF(10) = 0.47
        sngSF(11) = 0.5
        sngSF(12) = 0.525
        sngSF(13) = 0.55
        sngSF(14) = 0.575
        sngSF(15) = 0.6
        sngSF(16) = 0.64
        sngSF(17) = 0.69
        sngSF(18) = 0.72
        sngSF(19) = 0.62
        sngSF(20) = 0.575
        sngSF(21) = 0.55
        sngSF(22) = 0.54
        sngSF(23) = 0.52

    End Sub
    ''' <summary>
    ''' Meter gauge steam locomotives, YP and YG, share this table, as WP and WG share SF2.
    ''' </summary>
    Private Sub SF5()
        ' Slots 1 to 15, about 30 to 100 km/h.
        sngSF(1) = 0.44
        sngSF(2) = 0.47
        sngSF(3) = 0.48
        sngSF(4) = 0.5
        sngSF(5) = 0.53
        sngSF(6) = 0.55
        sngSF(7) = 0.58
        sngSF(8) = 0.6
        sngSF(9) = 0.64
        sngSF(10) = 0.67
        sngSF(11) = 0.7
        sngSF(12) = 0.75
        sngSF(13) = 0.8
        sngSF(14) = 0.85
        sngSF(15) = 0.92
    End Sub

    ''' <summary>
    ''' Wear can only be chosen on BG. Hiding this label is what Calculations reads as "use
    ''' cboWear".
    ''' </summary>
    Private Sub lblRailCond_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRailCond.Click
        ' On MG the click does nothing, so the default 5% stays.
        If RB2.Checked = True Then
            Exit Sub
        End If
        Me.lblWear.Visible = True
        Me.cboWear.Visible = True
        Me.lblRailCond.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the BG stock, section and sleeper inputs and hides the MG ones; unlike RB2's handler
    ''' it leaves the wear controls as they are.
    ''' </summary>
    Private Sub RB1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB1.CheckedChanged
        cboRSB.Visible = True
        cboRSM.Visible = False
        GB2.Visible = True
        cbo3.Visible = True
        cbo4.Visible = True
        cbo5.Visible = True
        cbo21.Visible = True
        cbo22.Visible = False
        txtG.Text = "Broad Gauge"

    End Sub
    ''' <summary>
    ''' Shows the MG inputs, hides sleeper type and the wear controls, and shows the label again so
    ''' Calculations uses 5%.
    ''' </summary>
    Private Sub RB2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RB2.CheckedChanged
        cboRSM.Visible = True
        cboRSB.Visible = False
        GB2.Visible = True
        cbo3.Visible = True
        cbo4.Visible = True
        cbo5.Visible = False
        cbo22.Visible = True
        cbo21.Visible = False
        lblRailCond.Visible = True
        lblWear.Visible = False
        cboWear.Visible = False
        cboWear.Text = "wear %"
        txtG.Text = "Meter Gauge"

    End Sub
    ''' <summary>
    ''' Compute enables this button and Reset disables it.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears the results and row 2, restores the placeholders Compute checks, and unlocks the
    ''' inputs. Speed, stock, track type and UTS choices are kept, while sleeper spacing is cleared.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset.Click
        sngTOPSTR = 0
        sngBOTSTR = 0
        sngTOPST1 = 0
        sngBOTST1 = 0
        sngBOTST2 = 0
        sngTOPST3 = 0
        sngBOTST3 = 0
        sngTOPST3 = 0
        sngBOTST3 = 0
        sngTOPST4 = 0
        sngBOTST4 = 0
        sngTOPSTF = 0
        sngBOTSTF = 0
        intP1 = 0
        intP2 = 0
        intP3 = 0
        Me.lblCaution.Text = " "
        Me.lblCaution.ForeColor = Color.Blue
        Me.txtV2.Text = " "
        Me.txtIF2.Text = " "
        Me.txtV1.Text = " "
        Me.txtIF1.Text = " "
        If Me.RB2.Checked = True Then
            Me.cbo5.Visible = False
        End If
        Me.txtV2.Visible = False
        Me.txtIF2.Visible = False
        Me.lblHF2.Visible = False
        Me.txtStrH11.Text = " "
        Me.txtStrH12.Text = " "
        Me.txtStrH13.Text = " "
        Me.txtstrH14.Text = ""
        Me.txtstrH15.Text = ""
        Me.txtStrF11.Text = " "
        Me.txtstrF12.Text = " "
        Me.txtStrF11.Text = " "
        Me.txtstrF12.Text = " "
        Me.txtstrF13.Text = " "
        Me.txtstrF14.Text = ""
        Me.txtstrF15.Text = ""
        Me.txtStrH21.Text = " "
        Me.txtStrH22.Text = " "
        Me.txtStrH23.Text = " "
        Me.txtstrH24.Text = ""
        Me.txtstrH25.Text = ""
        Me.txtStrF21.Text = " "
        Me.txtStrF22.Text = " "
        Me.txtstrF25.Text = " "
        Me.txtStrF21.Text = " "
        Me.txtStrF22.Text = " "
        Me.txtStrF23.Text = " "
        Me.txtstrF24.Text = ""
        Me.txtstrF25.Text = ""
        Me.txtStrH21.Visible = False
        Me.txtStrH22.Visible = False
        Me.txtStrH23.Visible = False
        Me.txtStrF21.Visible = False
        Me.txtStrF22.Visible = False
        Me.txtStrF23.Visible = False
        ' With the label shown again, Calculations uses 5% until wear is picked again.
        Me.lblRailCond.Visible = True
        Me.lblWear.Visible = False
        Me.cboWear.Visible = False
        Me.cboWear.Text = "Wear %"
        ' Print, Close and Reset stay off until the next successful Compute.
        btnPrint.Enabled = False
        btnClose.Enabled = False
        btnReset.Enabled = False
        Me.lblBOXN.Visible = False
        Me.txtBOXN.Visible = False
        Me.txtBOXN.Text = ""
        Me.txtSpacing.Text = ""
        Me.RB1.Enabled = True
        Me.RB2.Enabled = True
        Me.txtV.ReadOnly = False
        Me.cboRSB.Enabled = True
        Me.cboRSM.Enabled = True
        Me.cbo21.Enabled = True
        ' Compute rejects this placeholder, so a section must be chosen again.
        Me.cbo21.Text = "Rail Section"
        Me.cbo22.Enabled = True
        Me.cbo22.Text = "Rail Section"

        Me.cbo3.Enabled = True
        Me.cbo4.Enabled = True
        Me.cbo5.Enabled = True
        Me.cboWear.Enabled = True
        Me.txtSpacing.ReadOnly = False
        Me.btnCompute.Enabled = True
        Me.lblRailCond.Enabled = True
        Me.lblRailCond.Visible = True
        Me.Panel2.Visible = False

    End Sub

    ''' <summary>
    ''' Captures first so the printed image matches the form as it is now. The dialog starts from
    ''' PrintDocument1's settings and hands back the user's choice only on OK, and Print then raises
    ''' PrintPage.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        CaptureScreen()
        PDG1.PrinterSettings = PrintDocument1.PrinterSettings
        If (PDG1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            PrintDocument1.PrinterSettings = PDG1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub
    ''' <summary>
    ''' Copies the screen rectangle at the form's location and size, so anything covering the form
    ''' at that moment is captured as well.
    ''' </summary>
    Private Sub CaptureScreen()
        Dim mygraphics As Graphics = Me.CreateGraphics()
        Dim s As Size = Me.Size
        ' Releases the previous snapshot before it is replaced.
        If memoryimage IsNot Nothing Then memoryimage.Dispose()
        memoryimage = New Bitmap(s.Width, s.Height, mygraphics)
        Dim memorygraphics As Graphics = Graphics.FromImage(memoryimage)
        memorygraphics.CopyFromScreen(Me.Location.X, Me.Location.Y, 0, 0, s)
        memorygraphics.Dispose()
        mygraphics.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the snapshot at the page's top-left corner at its own size; HasMorePages is left
    ''' false, so one page prints.
    ''' </summary>
    Private Sub printDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawImage(memoryimage, 0, 0)
    End Sub

    ''' <summary>
    ''' Shows the current date and time, converted to text, on each tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.lblTime.Text = Now
    End Sub
End Class
