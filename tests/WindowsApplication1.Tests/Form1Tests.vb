' The jobs of ../shared/JOBS.md, through Form1 as the program creates and shows it.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' The main form, built the way the program's start builds it; each test reads and drives its
    ''' controls through Field.
    ''' </summary>
    Private ReadOnly oForm As Form

    Public Sub New()
        ' The start: My.Application names Form1 as its main form
        Dim oApp As Object = Activator.CreateInstance(GetType(Form1).Assembly.GetType("WindowsApplication1.My.MyApplication"), True)
        ' Running OnCreateMainForm lets the generated application object create Form1 as it does
        ' at start-up, rather than the test calling its constructor.
        oApp.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oApp, Nothing)
        oForm = oApp.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oApp)
        ' Showing the form raises its Load event, so the defaults and enabled states the tests
        ' check are already set.
        oForm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the form after each test keeps its state and any open windows out of the next
        ' test, which builds a fresh form.
        oForm.Close()
    End Sub

    ''' <summary>
    ''' The control comes back as Object, so callers reach Text, Enabled, SelectedItem and
    ''' PerformClick by late binding without casts.
    ''' </summary>
    Private Function Field(sName As String) As Object
        Return oForm.Controls(sName)
    End Function

    ' Presses Compute Coil and returns the text of the message box that it opened, or Nothing.
    Private Function Compute() As String
        Dim sMessage As String = Nothing
        ' The timer ticks on the UI thread, so it still runs while the message box's modal loop is
        ' pumping messages after the click.
        Dim oTimer As New Timer With {.Interval = 100}
        AddHandler oTimer.Tick, Sub()
                                    ' Any open form besides the main one is taken to be the
                                    ' message box; closing it ends the modal loop and lets
                                    ' PerformClick return.
                                    For Each oOpen As Form In Application.OpenForms
                                        If oOpen IsNot oForm Then
                                            sMessage = oOpen.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oOpen)
                                            oOpen.Close()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        ' The timer must start before the click, because the click blocks until any box it opens
        ' is closed.
        oTimer.Start()
        Field("Button1").PerformClick()
        ' When no box opens, the click returns at once, the timer is disposed before its first
        ' tick, and Nothing is returned.
        oTimer.Dispose()
        Return sMessage
    End Function

    <Fact>
    Public Sub Start_OpensForm1WithItsDefaults()
        Assert.Equal("PROK DLL TEST FORM", oForm.Text)
        Assert.Equal("1227", Field("CoilTypeVal").Text)
        ' Numbers are written with a decimal comma, as the form shows them.
        Assert.Equal("2,5", Field("PAL").Text)
        Assert.Equal("Certified", Field("CALCMODE").Text)
        Assert.Equal("Liquid", Field("CALCTYPE").Text)
        Assert.Equal("Water", Field("LIQUIDTYPE").Text)
        Assert.Equal("32 50 18 12500", String.Join(" ", Field("TGIN").Text, Field("HUMGIN").Text, Field("TGOUT").Text, Field("AIRVOL").Text))
    End Sub

    <Fact>
    Public Sub CoilType_SetsAndEnablesItsFields()
        Field("CALCTYPE").SelectedItem = "Direct Expansion"
        Assert.Equal("25 -5 3,0", String.Join(" ", Field("CONDTEMP").Text, Field("EVAPTEMP").Text, Field("PAL").Text))
        Assert.True(Field("EVAPTEMP").Enabled And Field("LIQUIDTYPE").Enabled And Not Field("TLIN").Enabled)

        ' Switching to Condenser replaces the condensing default of 25 with 40 and disables the
        ' evaporating field.
        Field("CALCTYPE").SelectedItem = "Condenser"
        Assert.Equal("40", Field("CONDTEMP").Text)
        Assert.False(Field("EVAPTEMP").Enabled)

        Field("LIQUIDTYPE").SelectedItem = "R134a"
        ' Going back to Liquid puts Water back as the fluid, whatever refrigerant was chosen.
        Field("CALCTYPE").SelectedItem = "Liquid"
        Assert.Equal("Water", Field("LIQUIDTYPE").Text)
        Assert.True(Field("TLIN").Enabled And Not Field("CONDTEMP").Enabled)
    End Sub

    <Fact>
    Public Sub Fluid_SteamForcesCondenserAndWaterTurnsIntoR407c()
        Field("LIQUIDTYPE").SelectedItem = "Steam"
        Assert.Equal("Condenser", Field("CALCTYPE").Text)
        Assert.Equal("120", Field("CONDTEMP").Text)

        ' Water cannot feed a condenser, so the form swaps in R407c and its defaults.
        Field("LIQUIDTYPE").SelectedItem = "Water"
        Assert.Equal("R407c", Field("LIQUIDTYPE").Text)
        Assert.Equal("30 5 5", String.Join(" ", Field("CONDTEMP").Text, Field("SUBCOOL").Text, Field("SUPERHEAT").Text))
    End Sub

    <Fact>
    Public Sub LiquidCoil_IsSized()
        Field("GLIC").Text = "30"
        Assert.Null(Compute())
        Dim sGlycol As String = Field("LIQOUT").Text
        Assert.Equal("30", Field("GLIC").Text)

        ' A glycol share of 150 is reset to 0, so the liquid outlet text differs from the 30 %
        ' run.
        Field("GLIC").Text = "150"
        Assert.Null(Compute())
        Assert.Equal("0", Field("GLIC").Text)
        Assert.Equal("Liquid outlet cond.", Field("OUTL").Text)
        Assert.Matches("^12°C - [0-9]+ dm3/h$", Field("LIQOUT").Text)
        Assert.NotEqual(sGlycol, Field("LIQOUT").Text)
        Assert.StartsWith("18°C - ", Field("OUTAIR").Text)
        For Each sName As String In {"CoilType", "KWOUT", "WEIGHT", "DPAIR", "DPLIQ", "VELAIR", "VELLIQ", "PriceLabel"}
            ' "." is the text a result label keeps until a computation fills it.
            Assert.NotEqual(".", Field(sName).Text)
        Next

        ' A given flow leaves the liquid outlet to the library
        Field("LIQVOL").Text = "8000"
        Assert.Null(Compute())
        Assert.EndsWith("°C - 8000 dm3/h", Field("LIQOUT").Text)
        Assert.False(Field("LIQOUT").Text.StartsWith("12°C"))
    End Sub

    <Fact>
    Public Sub LiquidCoil_IsVerified()
        Field("NR").Text = "4"
        ' Rows without circuits are refused by the form before any result is written.
        Assert.Equal("Please enter rows and circuits number for coil verification", Compute())
        Assert.Equal(".", Field("KWOUT").Text)

        Field("NC").Text = "6"
        Assert.Null(Compute())
        Assert.Contains("4 rows", Field("CoilType").Text)
        Assert.Contains("6 circuits", Field("CoilType").Text)
        Assert.False(Field("OUTAIR").Text.StartsWith("18°C"))
    End Sub

    <Fact>
    Public Sub DirectExpansion_IsRated()
        Field("CALCTYPE").SelectedItem = "Direct Expansion"
        Field("LIQUIDTYPE").SelectedItem = "R134a"
        Field("TGIN").Text = "30"
        Field("HUMGIN").Text = "40"
        Field("TGOUT").Text = "35"
        Assert.Null(Compute())
        ' The computation puts back the 32 / 50 / 18 air values over the ones typed in.
        Assert.Equal("32 50 18", String.Join(" ", Field("TGIN").Text, Field("HUMGIN").Text, Field("TGOUT").Text))
        Assert.Equal("Freon weight", Field("OUTL").Text)
        Assert.Matches("^[0-9,]+ kg/h$", Field("LIQOUT").Text)
        Assert.StartsWith("18°C - ", Field("OUTAIR").Text)
    End Sub

    <Fact>
    Public Sub DirectExpansion_RefusesWaterAndWrongTemperatures()
        Field("CALCTYPE").SelectedItem = "Direct Expansion"
        Assert.Equal("Steam or Water not allowed for ED coils", Compute())
        Field("LIQUIDTYPE").SelectedItem = "R410a"
        ' An evaporating temperature of 25, equal to the condensing default for Direct Expansion,
        ' is refused.
        Field("EVAPTEMP").Text = "25"
        Assert.Equal("Wrong condensing or evaporating temperature", Compute())
        Assert.Equal(".", Field("KWOUT").Text)
    End Sub

    <Fact>
    Public Sub Condenser_IsRatedForRefrigerantOrSteam()
        Field("CALCTYPE").SelectedItem = "Condenser"
        Field("LIQUIDTYPE").SelectedItem = "R410a"
        Assert.Null(Compute())
        ' Before computing, a condenser's air temperatures are set to 0 in and 20 out.
        Assert.Equal("0 20", Field("TGIN").Text & " " & Field("TGOUT").Text)
        Assert.Equal("Freon weight", Field("OUTL").Text)
        Assert.StartsWith("20°C - ", Field("OUTAIR").Text)
        Dim sRefrigerant As String = Field("LIQOUT").Text

        Field("LIQUIDTYPE").SelectedItem = "Steam"
        Assert.Null(Compute())
        Assert.Matches("^[0-9,]+ kg/h$", Field("LIQOUT").Text)
        Assert.NotEqual(sRefrigerant, Field("LIQOUT").Text)
    End Sub

    <Fact>
    Public Sub Condenser_RefusesWaterAfterReplacingTheOutlet()
        Field("CALCTYPE").SelectedItem = "Condenser"
        Assert.Equal("Water is not a valid freon", Compute())
        Assert.Equal("0 20", Field("TGIN").Text & " " & Field("TGOUT").Text)
        Assert.Equal(".", Field("KWOUT").Text)

        ' Water is refused with a proper outlet too
        Field("TGIN").Text = "20"
        Field("TGOUT").Text = "30"
        Assert.Equal("Water is not a valid freon", Compute())
        Assert.Equal("20 30", Field("TGIN").Text & " " & Field("TGOUT").Text)
    End Sub

    <Fact>
    Public Sub RequestedCapacity_IsWhatTheCoilIsSizedFor()
        ' In ClCoil a requested capacity sets the effectiveness to capacity / (air rate × |span|),
        ' and Capacity is effectiveness × air rate × |span|, so 40 kW comes back as 40.
        Field("KWREQ").Text = "40"
        Assert.Null(Compute())
        Assert.Equal("40", Field("KWOUT").Text)
    End Sub

    <Fact>
    Public Sub Price_FollowsThePriceFactor()
        Assert.Null(Compute())
        Dim dPrice As Double = Convert.ToDouble(Field("PriceLabel").Text)
        ' The price is weight × 12 × factor, so a factor of 1.5 scales the earlier price by 1.5;
        ' it is compared to two decimals.
        Field("PriceFactor").Text = "1,5"
        Assert.Null(Compute())
        Assert.Equal(dPrice * 1.5, Convert.ToDouble(Field("PriceLabel").Text), 2)
    End Sub

    <Fact>
    Public Sub RefusedCalculation_ShowsErrorAndKeepsResults()
        Assert.Null(Compute())
        Dim sCapacity As String = Field("KWOUT").Text
        ' ClCoil returns 1 when the air volume is not above zero; the form reports that code and
        ' leaves the earlier results in place.
        Field("AIRVOL").Text = "0"
        Assert.Equal("Error number 1", Compute())
        Assert.Equal(sCapacity, Field("KWOUT").Text)
    End Sub

End Class
