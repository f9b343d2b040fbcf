''' <summary>
''' Form3 driven as a user drives it. Expected stresses were worked out apart from the program,
''' in double precision, from the formulas Form3.vb sets out for the entered axles (as for Form2:
''' β = (u / 4·E·Ixx)^¼, the TV sums with their 10% increases, M = TV / 4β and the eccentricity,
''' flange-force and twisting terms); table factors from the class's table at slot V / 5 − 5.
''' </summary>
Public Class Form3Tests

    ''' <summary>Shows a BG Form3 with the inputs set and the axles (load, distance from axle 1) entered and closed with Over.</summary>
    Private Shared Function ShownForm(ByVal strStock As String, ByVal strSection As String, ByVal strTrack As String, ByVal strSpeed As String,
                                      ByVal strSpacing As String, ByVal ParamArray strAxles() As String) As Form3
        Dim frm As New Form3()
        frm.Show()
        frm.RB1.Checked = True
        frm.txtStock.Text = strStock
        frm.cbo21.Text = strSection
        frm.cbo3.Text = strTrack
        frm.txtV.Text = strSpeed
        frm.txtSpacing.Text = strSpacing
        For intAxle = 0 To strAxles.Length - 1 Step 2
            frm.txtAL.Text = strAxles(intAxle)
            If intAxle > 0 Then frm.txtAS.Text = strAxles(intAxle + 1)
            frm.btnEnter.PerformClick()
        Next
        frm.btnOver.PerformClick()
        Return frm
    End Function

    ''' <summary>Two 16 t axles 250 apart on 60Kg, LWR, 100 km/h; "No" to the question and 0.6 typed; computed.</summary>
    Private Shared Function ComputedWithTypedFactor() As Form3
        Dim frm = ShownForm("Test wagon", "60Kg", "LWR", "100", "60", "16", "", "16", "250")
        ClickAnswering(frm.btnSf, "No")
        frm.txtSF.Text = "0.6"
        ClickAnswering(frm.btnCompute)
        Return frm
    End Function

    ''' <summary>Enter adds each axle to the grid and moves on, up to 20 axles; Over ends the entry.</summary>
    <Fact>
    Public Sub AxlesAreEnteredIntoTheGridUntilOver()
        Using frm As New Form3()
            frm.Show()
            Assert.True(frm.txtAS.ReadOnly)
            frm.txtAL.Text = "20"
            frm.btnEnter.PerformClick()
            Assert.Equal("2", frm.txtAN.Text)
            Assert.False(frm.txtAS.ReadOnly)
            frm.txtAL.Text = "22.5"
            frm.txtAS.Text = "250"
            frm.btnEnter.PerformClick()
            Assert.Equal({"1", "20", "0"}, frm.Grid1.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
            Assert.Equal({"2", "22.5", "250"}, frm.Grid1.Rows(1).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
            For intAxle = 3 To 20
                frm.txtAL.Text = "20"
                frm.txtAS.Text = CStr(intAxle * 250)
                frm.btnEnter.PerformClick()
            Next
            Assert.False(frm.btnEnter.Enabled)
            Assert.False(frm.btnCompute.Enabled)
            frm.btnOver.PerformClick()
            Assert.True(frm.btnCompute.Enabled)
            Assert.False(frm.btnEnter.Enabled Or frm.btnOver.Enabled)
            Assert.True(frm.txtAL.ReadOnly And frm.txtAS.ReadOnly)
        End Using
    End Sub

    ''' <summary>
    ''' On BG "Speed Factor ?" asks; Yes offers the stock classes and the factor comes
    ''' from the chosen class's table and is shown; No, or MG without asking (also after a Yes on
    ''' BG), lets it be typed.
    ''' </summary>
    <Fact>
    Public Sub SpeedFactorFromClassTableOrTyped()
        Using frm = ShownForm("Test wagon", "60Kg", "LWR", "100", "60", "16", "", "16", "250")
            Assert.Equal({"Speed factors from graph or Direct entry ?: Select Speed factors based on C-100"}, ClickAnswering(frm.btnSf, "Yes"))
            Assert.True(frm.cbo6.Visible And Not frm.txtSF.Visible)
            Assert.Equal({"Bogie Freight Stock", "Coaching Stock", "Diesel/Electric Locos", "Steam Locos"}, frm.cbo6.Items.Cast(Of String)())
            frm.cbo6.Text = "Coaching Stock"
            ClickAnswering(frm.btnCompute)
            Assert.True(frm.txtSF.Visible)
            Assert.Equal(".6", frm.txtSF.Text)
            Assert.Equal(".6", frm.txtIF1.Text)
            AssertShown(15.776, frm.txtstrH15)
            AssertShown(14.019, frm.txtstrF15)
        End Using
        Using frm = ComputedWithTypedFactor()
            Assert.True(frm.txtSF.Visible And Not frm.txtSF.ReadOnly And Not frm.cbo6.Visible)
            AssertShown(15.776, frm.txtstrH15)
        End Using
        Using frm = ShownForm("Test wagon", "60Kg", "LWR", "100", "60", "16", "", "16", "250")
            ClickAnswering(frm.btnSf, "Yes")
            frm.cbo6.Text = "Coaching Stock"
            frm.RB2.Checked = True
            frm.cbo22.Text = "90R"
            Assert.Empty(ClickAnswering(frm.btnSf))
            Assert.True(frm.txtSF.Visible And Not frm.txtSF.ReadOnly)
            frm.txtSF.Text = "0.5"
            ClickAnswering(frm.btnCompute)
            Assert.Equal(".5", frm.txtIF1.Text)
        End Using
    End Sub

    ''' <summary>Each class has its own table, read at slot V / 5 − 5 (72 km/h rounds to slot 9).</summary>
    <Theory>
    <InlineData("Bogie Freight Stock", "72", ".505")>
    <InlineData("Coaching Stock", "130", ".55")>
    <InlineData("Diesel/Electric Locos", "30", ".25")>
    <InlineData("Steam Locos", "105", ".77")>
    Public Sub ClassTablesGiveTheSpeedFactor(ByVal strClass As String, ByVal strSpeed As String, ByVal strFactor As String)
        Using frm = ShownForm("Test wagon", "60Kg", "FREE", strSpeed, "60", "16", "", "16", "250")
            ClickAnswering(frm.btnSf, "Yes")
            frm.cbo6.Text = strClass
            ClickAnswering(frm.btnCompute)
            Assert.Equal(strFactor, frm.txtSF.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The five rows for the entered axles, with a chosen wear (52Kg at 7%), within limits. A
    ''' wear box shown but left at "wear %" gives the default 5%.
    ''' </summary>
    <Fact>
    Public Sub ComputeWithEnteredAxlesWithinLimits()
        Using frm = ShownForm("Test wagon", "52Kg", "SWR", "100", "60", "20", "", "20", "200", "22", "900", "22", "1100")
            ClickLabel(frm.lblRailCond)
            frm.cboWear.Text = "7"
            ClickAnswering(frm.btnSf, "Yes")
            frm.cbo6.Text = "Bogie Freight Stock"
            Assert.Equal({"Rail Stresses: Stresses within limits"}, ClickAnswering(frm.btnCompute))
            Assert.Equal("100", frm.txtV1.Text)
            Assert.Equal(".72", frm.txtIF1.Text)
            Dim dblExpected() As Double = {18.626, 15.106, 4.085, 3.382, 5.716, 4.732, 4.186, 11.378, 24.442, 25.134}
            Dim txtShown() As TextBox = {frm.txtStrH11, frm.txtStrF11, frm.txtStrH12, frm.txtStrF12, frm.txtStrH13, frm.txtStrF13,
                                         frm.txtstrH14, frm.txtstrF14, frm.txtstrH15, frm.txtstrF15}
            AssertShown(dblExpected, txtShown)
            Assert.Equal("Stresses within limits !", frm.lblCaution.Text)
            Assert.False(frm.btnCompute.Enabled Or frm.RB1.Enabled Or frm.cbo21.Enabled)
        End Using
        Dim strDefault = ""
        For Each strWear In {"", "wear %"}
            Using frm = ShownForm("Test wagon", "52Kg", "SWR", "100", "60", "20", "", "20", "200")
                If strWear <> "" Then
                    ClickLabel(frm.lblRailCond)
                    frm.cboWear.Text = strWear
                End If
                ClickAnswering(frm.btnSf, "No")
                frm.txtSF.Text = "0.5"
                ClickAnswering(frm.btnCompute)
                If strWear = "" Then strDefault = frm.txtstrH15.Text Else Assert.Equal(strDefault, frm.txtstrH15.Text)
            End Using
        Next
    End Sub

    ''' <summary>MG, 60R, typed factor 0.5, LWR at UTS 72 (limit 19.25): 30.04 at the foot is not within limits.</summary>
    <Fact>
    Public Sub MeterGaugeComputeNotWithinLimits()
        Using frm = ShownForm("MG wagon", "Rail Section", "LWR", "60", "70", "12", "", "12", "250", "12", "500")
            frm.RB2.Checked = True
            frm.cbo22.Text = "60R"
            frm.cbo4.Text = "72"
            ClickAnswering(frm.btnSf)
            frm.txtSF.Text = "0.5"
            Assert.Equal({"Rail Stresses: Stresses not within limits "}, ClickAnswering(frm.btnCompute))
            AssertShown(26.195, frm.txtstrH15)
            AssertShown(30.042, frm.txtstrF15)
            Assert.Equal("Stresses not within limits ! ", frm.lblCaution.Text)
        End Using
    End Sub

    ''' <summary>
    ''' A missing stock name, speed or spacing gives its message; nothing is locked. A speed
    ''' outside the class's table (Bogie Freight Stock's ends at 100 km/h) has no factor.
    ''' </summary>
    <Fact>
    Public Sub MissingInputIsAskedForAndNothingLocked()
        Using frm = ShownForm("", "60Kg", "LWR", "", "", "16", "", "16", "250")
            frm.txtSF.Text = "0.5"
            Assert.Equal({"Speed  not selected: Give Speed!", "Rolling Stock Name not Given: Define Rolling Stock Name!"}, ClickAnswering(frm.btnCompute))
            frm.txtStock.Text = "Test wagon"
            frm.txtV.Text = "100"
            Assert.Equal({"You Forgot to give sleeper Spacing !: Repeat after giving Sleeper Spacing!"}, ClickAnswering(frm.btnCompute))
            frm.cbo21.Text = "Rail Section"
            frm.txtSpacing.Text = "60"
            Assert.Equal({"Rail Section not selected: Select Rail Section !"}, ClickAnswering(frm.btnCompute))
            frm.cbo21.Text = "60Kg"
            ClickAnswering(frm.btnSf, "Yes")
            frm.cbo6.Text = "Bogie Freight Stock"
            For Each strSpeed In {"110", "20"}
                frm.txtV.Text = strSpeed
                Assert.Equal({"Speed factor not found: Give Speed within the Speed factor table!"}, ClickAnswering(frm.btnCompute))
            Next
            Assert.True(frm.btnCompute.Enabled And frm.RB1.Enabled And frm.cbo21.Enabled)
            Assert.False(frm.txtV.ReadOnly Or frm.txtSpacing.ReadOnly)
            Assert.Equal("", frm.txtstrH15.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Reset clears the grid to one row, restarts axle entry at 1 and disables Compute; the
    ''' speed and stock name are asked for again.
    ''' </summary>
    <Fact>
    Public Sub ResetClearsAxlesAndResults()
        Using frm = ComputedWithTypedFactor()
            frm.btnReset.PerformClick()
            Assert.Equal(1, frm.Grid1.RowCount)
            Assert.Equal("1", frm.txtAN.Text)
            Assert.Equal("0", frm.txtAS.Text)
            Assert.True(frm.btnEnter.Enabled And frm.btnOver.Enabled And Not frm.txtAL.ReadOnly)
            Assert.False(frm.btnCompute.Enabled Or frm.btnPrint.Enabled)
            Assert.True(frm.RB1.Enabled And frm.cbo21.Enabled And Not frm.txtV.ReadOnly)
            Assert.Equal("", frm.txtstrH15.Text)
            frm.txtAL.Text = "16"
            frm.btnEnter.PerformClick()
            frm.btnOver.PerformClick()
            Assert.Equal({"Speed  not selected: Give Speed!", "Rolling Stock Name not Given: Define Rolling Stock Name!"}, ClickAnswering(frm.btnCompute))
        End Using
    End Sub

    ''' <summary>Print after a compute prints the captured form to the chosen (PDF) printer.</summary>
    <Fact>
    Public Sub PrintMakesPdf()
        Using frm = ComputedWithTypedFactor()
            AssertPrintsPdf(frm.btnPrint, frm.PrintDocument1)
        End Using
    End Sub

    ''' <summary>The time box shows the date and time each second; Close closes the form.</summary>
    <Fact>
    Public Sub ClockTicksAndCloseCloses()
        Dim frm As New Form3()
        frm.Show()
        AssertClockTicksAndCloseCloses(frm, frm.lblTime, frm.btnClose)
    End Sub
End Class
