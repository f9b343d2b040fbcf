''' <summary>
''' Form2 driven as a user drives it. Expected stresses were worked out apart from the program,
''' in double precision, from the formulas Form2.vb sets out: β = (u / 4·E·Ixx)^¼ for the inner and
''' outer modulus, the sums Σ 1000·P·e^(−βx)(cos βx − sin βx) over the axles with the 10% increases,
''' M = TV / 4β, and the eccentricity, flange-force and twisting terms; the impact factor from the
''' stock's table at slot V / 5 − 5.
''' </summary>
Public Class Form2Tests

    Private Shared Function ShownForm(ByVal strStock As String, ByVal strSection As String, ByVal strTrack As String, ByVal strUTS As String,
                                      ByVal strSleeper As String, ByVal strSpeed As String, Optional ByVal strSpacing As String = "") As Form2
        Dim frm As New Form2()
        frm.Show()
        frm.RB1.Checked = True
        frm.cboRSB.Text = strStock
        frm.cbo21.Text = strSection
        frm.cbo3.Text = strTrack
        frm.cbo4.Text = strUTS
        frm.cbo5.Text = strSleeper
        frm.txtV.Text = strSpeed
        frm.txtSpacing.Text = strSpacing
        Return frm
    End Function

    ''' <summary>The gauge chooses the stock list, the sections and what else is shown.</summary>
    <Fact>
    Public Sub GaugeShowsItsStockSectionsAndSleepers()
        Using frm As New Form2()
            frm.Show()
            frm.RB1.Checked = True
            ClickLabel(frm.lblRailCond)
            Assert.True(frm.cboRSB.Visible And frm.cbo21.Visible And frm.cbo5.Visible And frm.cboWear.Visible)
            Assert.False(frm.cboRSM.Visible Or frm.cbo22.Visible)
            Assert.Contains("WDM2(18.8t axle load)", frm.cboRSB.Items.Cast(Of String)())
            Assert.Equal({"60Kg", "52Kg", "90R"}, frm.cbo21.Items.Cast(Of String)())
            Assert.Equal("Broad Gauge", frm.txtG.Text)

            frm.RB2.Checked = True
            Assert.True(frm.cboRSM.Visible And frm.cbo22.Visible)
            Assert.False(frm.cboRSB.Visible Or frm.cbo21.Visible Or frm.cbo5.Visible Or frm.cboWear.Visible Or frm.lblWear.Visible)
            Assert.Equal({"YDM4/YDM4A", "YG", "YP"}, frm.cboRSM.Items.Cast(Of String)())
            Assert.Equal({"75R", "60R", "90R"}, frm.cbo22.Items.Cast(Of String)())
            Assert.Equal("Meter Gauge", frm.txtG.Text)
            ClickLabel(frm.lblRailCond)
            Assert.False(frm.cboWear.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' A chosen wear sets the 60Kg values; 90R has one set and hides the choice, and a 75R
    ''' chosen on MG before going back to BG does not replace it.
    ''' </summary>
    <Fact>
    Public Sub RailWearSetsSectionValuesAnd90RHidesIt()
        Using frm = ShownForm("WDM2(18.8t axle load)", "60Kg", "LWR", "90", "2.Concrete 1540 per km", "100")
            ClickLabel(frm.lblRailCond)
            Assert.True(frm.lblWear.Visible And frm.cboWear.Visible And Not frm.lblRailCond.Visible)
            Assert.Equal("% Wear of Rails?", frm.lblWear.Text)
            frm.cboWear.Text = "8"
            ClickAnswering(frm.btnCompute)
            AssertShown(16.153, frm.txtstrH15)
            AssertShown(15.639, frm.txtstrF15)
        End Using
        Using frm = ShownForm("WDM2(18.8t axle load)", "90R", "LWR", "90", "2.Concrete 1540 per km", "100")
            frm.RB2.Checked = True
            frm.cbo22.Text = "75R"
            frm.RB1.Checked = True
            ClickLabel(frm.lblRailCond)
            frm.cboWear.Text = "8"
            ClickAnswering(frm.btnCompute)
            Assert.True(frm.lblRailCond.Visible And Not frm.cboWear.Visible)
            AssertShown(21.84, frm.txtstrH15)
            AssertShown(22.364, frm.txtstrF15)
        End Using
    End Sub

    ''' <summary>The five rows, impact factor, message and caution for a fitting run.</summary>
    <Fact>
    Public Sub ComputeShowsStressesWithinLimits()
        Using frm = ShownForm("WDM2(18.8t axle load)", "60Kg", "LWR", "90", "2.Concrete 1540 per km", "100", "50")
            Dim lstSeen = ClickAnswering(frm.btnCompute)
            Assert.Equal({"Rail Stresses: Stresses within limits"}, lstSeen)
            Assert.Equal("65", frm.txtSpacing.Text)
            Assert.Equal("100", frm.txtV1.Text)
            Assert.Equal(".49", frm.txtIF1.Text)
            Dim dblExpected() As Double = {10.245, 9.108, 2.949, 1.889, 5.7, 3.652, 3.543, 7.338, 16.539, 14.684}
            Dim txtShown() As TextBox = {frm.txtStrH11, frm.txtStrF11, frm.txtStrH12, frm.txtstrF12, frm.txtStrH13, frm.txtstrF13,
                                         frm.txtstrH14, frm.txtstrF14, frm.txtstrH15, frm.txtstrF15}
            AssertShown(dblExpected, txtShown)
            Assert.Equal("Stresses within limits !", frm.lblCaution.Text)
            Assert.False(frm.Panel2.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' WDG4 on 90R, SWR, UTS 72 (limit 24.25) fails at 100 km/h (25.72); answered Y it
    ''' steps down to 45 km/h, the first speed that fits (24.13; 50 km/h gives 24.36).
    ''' </summary>
    <Fact>
    Public Sub ReducedSpeedStepsDownToFirstFittingSpeed()
        Using frm = ShownForm("WDG4", "90R", "SWR", "72", "1.Wooden/Metal", "100", "65")
            Dim lstSeen = ClickAnswering(frm.btnCompute, "Y")
            Assert.Equal({"RailStresses not within Permissible limits: Do You want to check for Reduced Speed  Y/N",
                          "Rail Stresses: Stresses within limits"}, lstSeen)
            AssertShown(25.718, frm.txtstrF15)
            Assert.True(frm.Panel2.Visible)
            Assert.Equal("45", frm.txtV2.Text)
            Assert.Equal(".32", frm.txtIF2.Text)
            AssertShown(15.454, frm.txtStrH21)
            AssertShown(24.131, frm.txtstrH25)
            AssertShown(23.673, frm.txtstrF25)
            Assert.Equal("Stresses within limits !", frm.lblCaution.Text)
        End Using
    End Sub

    ''' <summary>
    ''' WAG9H on 90R, SWR, UTS 72 fails at every speed down to 30 km/h (24.53): answered Y it
    ''' ends there in red, also from 52 km/h (47, ..., 32, 30); answered N it stops after the first
    ''' pass with no outcome shown. A 16 t BOXN on 90R, LWR, UTS 72 (limit 19.25) fails at 35 km/h
    ''' (19.28) and fits at 30 (19.22).
    ''' </summary>
    <Fact>
    Public Sub ReducedSpeedOutcomesAt30AndOnN()
        For Each strSpeed In {"50", "52"}
            Using frm = ShownForm("WAG9H", "90R", "SWR", "72", "1.Wooden/Metal", strSpeed, "65")
                Dim lstSeen = ClickAnswering(frm.btnCompute, "Y")
                Assert.Equal("Rail Stresses: Stresses not within limits even at 30 km/h", lstSeen.Last())
                Assert.Equal("30", frm.txtV2.Text)
                AssertShown(24.534, frm.txtstrH25)
                Assert.Equal("Stresses not within limits even at 30 km/h !", frm.lblCaution.Text)
                Assert.Equal(Color.Red, frm.lblCaution.ForeColor)
            End Using
        Next
        Using frm = ShownForm("WAG9H", "90R", "SWR", "72", "1.Wooden/Metal", "50", "65")
            Dim lstSeen = ClickAnswering(frm.btnCompute, "N")
            Assert.Single(lstSeen)
            AssertShown(25.298, frm.txtstrH15)
            Assert.False(frm.Panel2.Visible)
            Assert.Equal("", frm.lblCaution.Text)
        End Using
        Using frm = ShownForm("BOXN", "90R", "LWR", "72", "1.Wooden/Metal", "35", "65")
            Dim lstSeen = ClickAnswering(frm.btnCompute, "16", "Y")
            Assert.Equal("Rail Stresses: Stresses within Limits at 30 km/h ", lstSeen.Last())
            Assert.Equal(3, lstSeen.Count)
            Assert.Equal("30", frm.txtV2.Text)
            AssertShown(19.224, frm.txtstrH25)
            Assert.Equal("Stresses within Limits at 30 km/h !", frm.lblCaution.Text)
        End Using
    End Sub

    ''' <summary>The BOXN load typed at the prompt is used and shown; "NO", or Cancel's empty reply, keeps 22.9 t.</summary>
    <Fact>
    Public Sub BoxnAxleLoadCanBeRevised()
        For Each strAnswer In {"25", "NO", ""}
            Using frm = ShownForm("BOXN", "90R", "FREE", "90", "1.Wooden/Metal", "80", "65")
                Dim lstSeen = ClickAnswering(frm.btnCompute, strAnswer)
                Assert.Equal("Change axle load?: BOXN Wagon Default axle load is 22.9 tonnes! Give Revised Value if you desire to change it", lstSeen.First())
                Assert.True(frm.txtBOXN.Visible)
                If strAnswer = "25" Then
                    Assert.Equal("25", frm.txtBOXN.Text)
                    AssertShown(30.814, frm.txtstrF15)
                Else
                    Assert.Equal("22.9", frm.txtBOXN.Text)
                    AssertShown(28.374, frm.txtstrF15)
                End If
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Each missing input gives its message and leaves the inputs open: a 75R left from MG is
    ''' no BG section, and WDM1's table (SF1) ends at 130 km/h.
    ''' </summary>
    <Fact>
    Public Sub MissingInputIsAskedForAndInputsStayOpen()
        Using frm = ShownForm("WDM1", "Rail Section", "LWR", "90", "1.Wooden/Metal", "")
            frm.cbo22.Text = "75R"
            Assert.Equal({"Speed  not selected: Give Speed!"}, ClickAnswering(frm.btnCompute))
            frm.txtV.Text = "100"
            Assert.Equal({"Rail Section  not selected: Give Rail Section!"}, ClickAnswering(frm.btnCompute))
            frm.cbo21.Text = "52Kg"
            Assert.Equal({"You Forgot to give sleeper Spacing !: Repeat after giving Sleeper Spacing!"}, ClickAnswering(frm.btnCompute))
            frm.txtSpacing.Text = "65"
            frm.cboRSB.Text = ""
            Assert.Equal({"Rolling Stock not selected: Give Rolling Stock!"}, ClickAnswering(frm.btnCompute))
            frm.cboRSB.Text = "WDM1"
            For Each strSpeed In {"135", "abc"}
                frm.txtV.Text = strSpeed
                Assert.Equal({"Speed out of range: Give Speed within the Impact Factor table!"}, ClickAnswering(frm.btnCompute))
            Next
            Assert.True(frm.btnCompute.Enabled And frm.cbo21.Enabled And frm.RB1.Enabled)
            Assert.False(frm.txtV.ReadOnly Or frm.txtSpacing.ReadOnly)
            Assert.Equal("", frm.txtstrH15.Text)
        End Using
    End Sub

    ''' <summary>A compute locks the inputs; Reset clears the results and unlocks them.</summary>
    <Fact>
    Public Sub ComputeLocksInputsAndResetUnlocks()
        Using frm = ShownForm("WDM2(18.8t axle load)", "60Kg", "LWR", "90", "2.Concrete 1540 per km", "100")
            ClickAnswering(frm.btnCompute)
            Assert.True(frm.btnPrint.Enabled And frm.btnReset.Enabled And frm.btnClose.Enabled)
            Assert.False(frm.btnCompute.Enabled Or frm.RB1.Enabled Or frm.cboRSB.Enabled Or frm.cbo21.Enabled Or frm.cbo3.Enabled Or frm.cbo4.Enabled Or frm.cbo5.Enabled)
            Assert.True(frm.txtV.ReadOnly And frm.txtSpacing.ReadOnly)

            frm.btnReset.PerformClick()
            Assert.True(frm.btnCompute.Enabled And frm.RB1.Enabled And frm.cboRSB.Enabled And frm.cbo21.Enabled And frm.cbo3.Enabled And frm.cbo5.Enabled)
            Assert.False(frm.txtV.ReadOnly Or frm.txtSpacing.ReadOnly Or frm.btnPrint.Enabled)
            Assert.Equal("Rail Section", frm.cbo21.Text)
            Assert.Equal("", frm.txtstrH15.Text)
            Assert.Equal("", frm.txtSpacing.Text)
            Assert.Equal(" ", frm.lblCaution.Text)
        End Using
    End Sub

    ''' <summary>Print after a compute prints the captured form to the chosen (PDF) printer.</summary>
    <Fact>
    Public Sub PrintMakesPdf()
        Using frm = ShownForm("WDM2(18.8t axle load)", "60Kg", "LWR", "90", "2.Concrete 1540 per km", "100")
            ClickAnswering(frm.btnCompute)
            AssertPrintsPdf(frm.btnPrint, frm.PrintDocument1)
        End Using
    End Sub

    ''' <summary>The time box shows the date and time each second; Close closes the form.</summary>
    <Fact>
    Public Sub ClockTicksAndCloseCloses()
        Dim frm As New Form2()
        frm.Show()
        AssertClockTicksAndCloseCloses(frm, frm.lblTime, frm.btnClose)
    End Sub

    ''' <summary>
    ''' Each track type and UTS has its limit: BOXN loads were worked out to give a combined
    ''' stress 0.05 under and 0.05 over it (90R, wooden, 65 cm, 80 km/h).
    ''' </summary>
    <Theory>
    <InlineData("FREE", "72", "24.26", "24.34")>
    <InlineData("FREE", "90", "29.59", "29.68")>
    <InlineData("SWR", "72", "19.31", "19.39")>
    <InlineData("SWR", "90", "24.47", "24.56")>
    <InlineData("LWR", "72", "15.01", "15.09")>
    <InlineData("LWR", "90", "20.17", "20.26")>
    Public Sub EachTrackTypeAndUtsHasItsLimit(ByVal strTrack As String, ByVal strUTS As String, ByVal strUnder As String, ByVal strOver As String)
        Using frm = ShownForm("BOXN", "90R", strTrack, strUTS, "1.Wooden/Metal", "80", "65")
            ClickAnswering(frm.btnCompute, strUnder)
            Assert.Equal("Stresses within limits !", frm.lblCaution.Text)
        End Using
        Using frm = ShownForm("BOXN", "90R", strTrack, strUTS, "1.Wooden/Metal", "80", "65")
            Assert.Equal("RailStresses not within Permissible limits: Do You want to check for Reduced Speed  Y/N", ClickAnswering(frm.btnCompute, strOver, "N").Last())
        End Using
    End Sub

    ''' <summary>Concrete sleepers override the typed spacing: 1540 per km off LWR gives 68, 1660 gives 60.</summary>
    <Fact>
    Public Sub ConcreteSleepersSetTheirSpacing()
        Using frm = ShownForm("WDM2(18.8t axle load)", "60Kg", "SWR", "90", "2.Concrete 1540 per km", "100", "50")
            ClickAnswering(frm.btnCompute)
            Assert.Equal("68", frm.txtSpacing.Text)
            AssertShown(16.703, frm.txtstrH15)
            AssertShown(15.022, frm.txtstrF15)
        End Using
        Using frm = ShownForm("WDM2(18.8t axle load)", "60Kg", "SWR", "90", "3.Concrete 1660 per km", "100", "50")
            ClickAnswering(frm.btnCompute)
            Assert.Equal("60", frm.txtSpacing.Text)
            AssertShown(15.919, frm.txtstrH15)
            AssertShown(13.893, frm.txtstrF15)
        End Using
    End Sub

    ''' <summary>
    ''' 52Kg rows: the default 5% (also when the wear box is shown but left at "Wear %") and chosen
    ''' 6% and 10% each give their own stresses.
    ''' </summary>
    <Theory>
    <InlineData("", 19.658, 19.055)>
    <InlineData("Wear %", 19.658, 19.055)>
    <InlineData("6", 19.62, 19.51)>
    <InlineData("10", 19.904, 20.527)>
    Public Sub WearRowsOf52Kg(ByVal strWear As String, ByVal dblHead As Double, ByVal dblFoot As Double)
        Using frm = ShownForm("WDM2(18.8t axle load)", "52Kg", "LWR", "90", "1.Wooden/Metal", "100", "60")
            If strWear <> "" Then
                ClickLabel(frm.lblRailCond)
                frm.cboWear.Text = strWear
            End If
            ClickAnswering(frm.btnCompute)
            AssertShown(dblHead, frm.txtstrH15)
            AssertShown(dblFoot, frm.txtstrF15)
        End Using
    End Sub

    ''' <summary>
    ''' MG uses its own moduli (50 / 250, 3 t) and the YDM4 table, whatever the sleeper box holds; YG, a
    ''' steam locomotive as YP is, reads YP's table (.67 at 75 km/h).
    ''' </summary>
    <Fact>
    Public Sub MeterGaugeUsesItsOwnModuli()
        Using frm = ShownForm("WDM1", "Rail Section", "LWR", "90", "2.Concrete 1540 per km", "75", "70")
            frm.RB2.Checked = True
            frm.cboRSM.Text = "YDM4/YDM4A"
            frm.cbo22.Text = "75R"
            ClickAnswering(frm.btnCompute)
            Assert.Equal("70", frm.txtSpacing.Text)
            Assert.Equal(".25", frm.txtIF1.Text)
            AssertShown(10.648, frm.txtStrH11)
            AssertShown(18.476, frm.txtstrH15)
            AssertShown(18.194, frm.txtstrF15)
            frm.btnReset.PerformClick()
            frm.cboRSM.Text = "YG"
            frm.cbo22.Text = "75R"
            frm.txtSpacing.Text = "70"
            ClickAnswering(frm.btnCompute)
            Assert.Equal(".67", frm.txtIF1.Text)
        End Using
    End Sub
End Class
