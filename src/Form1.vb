''' <summary>
''' Reads coil sizing inputs from the form, packs them into a fixed-position array of doubles,
''' passes it to PROKDLL.ProkCoil.ClCoil, and writes the returned figures back into the form.
''' Form1_Load fills default values. The CALCTYPE and LIQUIDTYPE change handlers keep the fluid,
''' temperature and enabled state of the fields consistent with each other, using SetControls to
''' switch between the liquid group and the refrigerant group. Button1_Click first turns the chosen
''' calculation type into a code in slot 37, then fills only the slots that type needs. The slot
''' positions are the contract with ClCoil, so moving or renumbering a slot changes the meaning of
''' the input.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim aInputValues(80) As Double
        Dim oCoil As New PROKDLL.ProkCoil
        Dim FileDir As String
        Dim Result As Short
        Dim iCont As Integer

        ' For Condenser the outlet air must be warmer than the inlet; otherwise both are reset,
        ' e.g. inlet 32 and outlet 18 become 0 and 20.
        If CALCTYPE.Text = "Condenser" And Convert.ToDouble(TGOUT.Text) < Convert.ToDouble(TGIN.Text) Then
            TGIN.Text = "0"
            TGOUT.Text = "20"
        End If
        If CALCTYPE.Text = "Condenser" And LIQUIDTYPE.SelectedItem = "Water" Then
            MsgBox("Water is not a valid freon")
            Exit Sub
        End If

        ' For Direct Expansion the opposite holds: an outlet warmer than the inlet puts back the
        ' 32 / 50% / 18 defaults.
        If CALCTYPE.Text = "Direct Expansion" And Convert.ToDouble(TGOUT.Text) > Convert.ToDouble(TGIN.Text) Then
            TGIN.Text = "32"
            HUMGIN.Text = "50"
            TGOUT.Text = "18"
        End If

        'Cleans the array of inputs
        For iCont = 0 To 79
            aInputValues(iCont) = 0
        Next

        'Fill the array with default values
        If CoilTypeVal.SelectedItem = "1022" Then aInputValues(5) = 2.0
        ' Any coil type not listed here leaves slot 5 at 0.
        If CoilTypeVal.SelectedItem = "1227" Then aInputValues(5) = 88.0
        If CoilTypeVal.SelectedItem = "1635" Then aInputValues(5) = 89.0
        If CoilTypeVal.SelectedItem = "1630" Then aInputValues(5) = 90.0

        aInputValues(13) = Convert.ToDouble(TGIN.Text) 'Inlet air temperature
        aInputValues(14) = Convert.ToDouble(HUMGIN.Text) 'Inlet RH
        aInputValues(15) = Convert.ToDouble(AIRVOL.Text) 'Inlet air volume

        aInputValues(3) = Convert.ToDouble(PAL.Text) 'Fin pitch
        aInputValues(2) = Convert.ToDouble(COILLEN.Text) 'Coil finned length
        aInputValues(1) = Convert.ToDouble(TUBES.Text) 'Number of tubes

        aInputValues(8) = 2.0  ' Row pitch
        aInputValues(9) = 0.15 'Circ pitch

        aInputValues(31) = Convert.ToDouble(KWREQ.Text)
        ' Either a requested capacity or, when that is 0, a target outlet air temperature in slot
        ' 32 is sent.
        If aInputValues(31) = 0 Then 'No capacity requested
            aInputValues(32) = Convert.ToDouble(TGOUT.Text)
        End If

        ' A positive row count switches to checking a given coil; both targets are cleared, so NR
        ' = 4 with KWREQ = 10 still sends 0 in slots 31 and 32.
        If Convert.ToDouble(NR.Text) > 0 Then
            aInputValues(0) = Convert.ToDouble(NR.Text)
            aInputValues(31) = 0
            aInputValues(32) = 0
        End If

        'Define calculation type
        If CALCTYPE.SelectedItem = "Liquid" Then aInputValues(37) = 1
        If CALCTYPE.SelectedItem = "Direct Expansion" Then aInputValues(37) = 2
        If CALCTYPE.SelectedItem = "Condenser" Then aInputValues(37) = 3

        ' Liquid      / aInputValues(37) = 1
        If aInputValues(37) = 1 Then

            aInputValues(16) = 1 'WATER is the only liquid
            aInputValues(17) = Convert.ToDouble(TLIN.Text)   'Inlet liquid temperature
            aInputValues(19) = Convert.ToDouble(LIQVOL.Text) 'Liquid volume flow dm3/h

            ' The outlet liquid temperature is sent only when no liquid flow is given, so exactly
            ' one of the two is left for ClCoil to find.
            If aInputValues(19) = 0 Then aInputValues(18) = Convert.ToDouble(TLOUT.Text) 'Outlet liquid temperature
            ' Slot 0 is above zero only when NR was positive, which makes the circuit count
            ' mandatory; otherwise the maximum pressure drop is sent instead.
            If aInputValues(0) > 0 Then    'Multirows coil have in input rows and circuit number
                aInputValues(4) = Convert.ToDouble(NC.Text)
                If aInputValues(4) <= 0 Then
                    MsgBox("Please enter rows and circuits number for coil verification")
                    Exit Sub
                End If
            Else
                aInputValues(20) = Convert.ToDouble(DPMAX.Text) 'Max pressure drop allowed
            End If
            aInputValues(28) = Convert.ToDouble(GLIC.Text) 'Glycol percentage
            ' Only a percentage strictly between 0 and 100 sets the glycol flag in slot 27, e.g.
            ' 30; any other value resets the text box to 0.
            If aInputValues(28) > 0 And aInputValues(28) < 100 Then aInputValues(27) = 1 Else GLIC.Text = "0"

        End If
        '-----------------------------------------------------
        'Direct Expansion / aInputValues(37) = 2
        If aInputValues(37) = 2 Then
            'Transform text to type
            If ((LIQUIDTYPE.SelectedItem = "Steam") Or (LIQUIDTYPE.SelectedItem = "Water")) Then
                MsgBox("Steam or Water not allowed for ED coils")
                Exit Sub
            End If
            If LIQUIDTYPE.SelectedItem = "R410a" Then aInputValues(16) = 16
            If LIQUIDTYPE.SelectedItem = "R404a" Then aInputValues(16) = 13
            If LIQUIDTYPE.SelectedItem = "R407c" Then aInputValues(16) = 12
            If LIQUIDTYPE.SelectedItem = "R134a" Then aInputValues(16) = 4
            aInputValues(24) = Convert.ToDouble(CONDTEMP.Text)
            aInputValues(22) = Convert.ToDouble(EVAPTEMP.Text)
            ' The evaporating temperature must be below the condensing one: -5 against 25 passes,
            ' while equal values are rejected.
            If aInputValues(22) >= aInputValues(24) Then
                MsgBox("Wrong condensing or evaporating temperature")
                Exit Sub
            End If
            aInputValues(26) = Convert.ToDouble(SUBCOOL.Text)
            aInputValues(25) = Convert.ToDouble(SUPERHEAT.Text)
        End If

        '-----------------------------------------------------
        'Condenser  /  aInputValues(37) = 3
        If aInputValues(37) = 3 Then

            'Transform text to type
            If LIQUIDTYPE.SelectedItem = "R410a" Then aInputValues(16) = 16
            If LIQUIDTYPE.SelectedItem = "R404a" Then aInputValues(16) = 13
            If LIQUIDTYPE.SelectedItem = "R407c" Then aInputValues(16) = 12
            If LIQUIDTYPE.SelectedItem = "R134a" Then aInputValues(16) = 4
            ' Steam is accepted only in this branch; a fluid not listed leaves slot 16 at 0.
            If LIQUIDTYPE.SelectedItem = "Steam" Then aInputValues(16) = 9

            aInputValues(24) = Convert.ToDouble(CONDTEMP.Text)
            aInputValues(22) = Convert.ToDouble(EVAPTEMP.Text)
            If aInputValues(22) >= aInputValues(24) Then
                MsgBox("Wrong condensing or evaporating temperature")
                Exit Sub
            End If
            aInputValues(26) = Convert.ToDouble(SUBCOOL.Text)
            aInputValues(25) = Convert.ToDouble(SUPERHEAT.Text)
        End If

        'PRICE FACTOR
        aInputValues(39) = Convert.ToDouble(PriceFactor.Text)


        'Calc mode
        If CALCMODE.SelectedItem = "Std Tolerance" Then aInputValues(38) = 1
        If CALCMODE.SelectedItem = "Certified" Then aInputValues(38) = 2

        'Save current forlder path.
        FileDir = My.Computer.FileSystem.CurrentDirectory
        ' The relative ".\INDITER\" folder passed to ClCoil is resolved against this working
        ' directory.
        ChDir(FileDir)

        'Invoca DLL
        Result = oCoil.ClCoil(aInputValues, ".\INDITER\")

        ' A nonzero result is shown only as a number, and the output fields keep their previous
        ' values.
        If Result <> 0 Then
            MsgBox("Error number " & Result)
        Else
            CoilType.Text = oCoil.CoilDesc
            KWOUT.Text = oCoil.Capacity.ToString
            OUTAIR.Text = oCoil.AirOutTemperature.ToString & "°C - " & oCoil.AirOutHumidity.ToString & "%"
            WEIGHT.Text = oCoil.CoilWeight.ToString
            DPAIR.Text = oCoil.AirPressureDrop.ToString
            DPLIQ.Text = oCoil.LiquidPressureDrop.ToString
            ' Liquid coils show the outlet liquid temperature and volume; the other types show the
            ' refrigerant mass flow, and the OUTL caption is relabelled to match.
            If CALCTYPE.SelectedItem = "Liquid" Then
                LIQOUT.Text = oCoil.LiquidOutTemperature.ToString & "°C - " & oCoil.LiquidVolume.ToString & " dm3/h"
                OUTL.Text = "Liquid outlet cond."
            Else
                LIQOUT.Text = oCoil.LiquidWeight.ToString & " kg/h"
                OUTL.Text = "Freon weight"
            End If
            VELAIR.Text = oCoil.AirVelocity.ToString
            VELLIQ.Text = oCoil.LiquidVelocity.ToString
            ' The price comes from position 27 of the result array vRis rather than from a named
            ' property.
            PriceLabel.Text = oCoil.vRis(27).ToString
        End If


    End Sub

    ''' <summary>
    ''' Setting CALCTYPE to "Liquid" raises its change handler, which calls SetControls(True) and
    ''' selects Water.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Combos defaults
        CoilTypeVal.SelectedItem = "1227"
        PAL.SelectedItem = "2,5"
        CALCMODE.SelectedItem = "Certified"

        'Texts defaults
        TGIN.Text = "32"
        HUMGIN.Text = "50"
        TLIN.Text = "7"
        TLOUT.Text = "12"
        KWREQ.Text = "0"
        DPMAX.Text = "30"
        TGOUT.Text = "18"
        COILLEN.Text = "1500"

        TUBES.Text = "12"

        AIRVOL.Text = "12500"
        LIQVOL.Text = "0"
        GLIC.Text = "0"

        'Combos defaults
        CALCTYPE.SelectedItem = "Liquid"
        LIQUIDTYPE.SelectedItem = "Water"

        'Texts defaults
        CONDTEMP.Text = "40"
        EVAPTEMP.Text = "0"
        SUPERHEAT.Text = "0"
        SUBCOOL.Text = "0"
        NR.Text = "0"
        NC.Text = "0"
    End Sub

    ''' <summary>
    ''' Choosing Steam forces the Condenser type, which raises the CALCTYPE handler, and sets 120 as
    ''' the condensing temperature. Water outside the Liquid type is replaced by R407c.
    ''' </summary>
    Private Sub LIQUIDTYPE_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LIQUIDTYPE.SelectedIndexChanged
        If LIQUIDTYPE.SelectedItem = "Steam" Then
            CONDTEMP.Text = 120
            CALCTYPE.SelectedItem = "Condenser"
        End If

        If LIQUIDTYPE.SelectedItem = "Water" And CALCTYPE.SelectedItem <> "Liquid" Then LIQUIDTYPE.Text = "R407c"

        ' The Steam check is repeated because the Condenser defaults just above overwrite CONDTEMP
        ' with 30.
        If CALCTYPE.Text = "Condenser" Then
            CONDTEMP.Text = "30"
            EVAPTEMP.Enabled = False
            SUBCOOL.Text = "5"
            SUPERHEAT.Text = "5"
            If LIQUIDTYPE.SelectedItem = "Steam" Then CONDTEMP.Text = 120
        End If
    End Sub

    ''' <summary>
    ''' Liquid enables the liquid inputs, forces Water and returns; any other type enables the
    ''' refrigerant inputs and fills in its own default temperatures.
    ''' </summary>
    Private Sub CALCTYPE_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CALCTYPE.SelectedIndexChanged
        'Set fluid temperatures by calc type
        If CALCTYPE.Text = "Liquid" Then  'Liquid
            SetControls(True)
            LIQUIDTYPE.SelectedItem = "Water"
            Exit Sub
        Else
            SetControls(False)
        End If

        If CALCTYPE.Text = "Condenser" Then 'Condenser
            CONDTEMP.Text = "40"
            EVAPTEMP.Enabled = False
            SUBCOOL.Text = "5"
            SUPERHEAT.Text = "5"
            ' Steam keeps 120 as the condensing temperature even after the 40 default is set.
            If LIQUIDTYPE.SelectedItem = "Steam" Then CONDTEMP.Text = 120
        Else  'ED
            CONDTEMP.Text = "25"
            EVAPTEMP.Enabled = True
            EVAPTEMP.Text = "-5"
            SUBCOOL.Text = "5"
            SUPERHEAT.Text = "5"

            PAL.Text = "3,0"
        End If
    End Sub

    ''' <summary>
    ''' True makes the liquid-side fields editable and disables the refrigerant fields; False does
    ''' the reverse, so only one group is editable at a time.
    ''' </summary>
    Private Sub SetControls(bSet As Boolean)
        LIQUIDTYPE.Enabled = Not (bSet)
        CONDTEMP.Enabled = Not (bSet)
        EVAPTEMP.Enabled = Not (bSet)
        SUBCOOL.Enabled = Not (bSet)
        SUPERHEAT.Enabled = Not (bSet)

        TLIN.Enabled = bSet
        TLOUT.Enabled = bSet
        GLIC.Enabled = bSet
        DPMAX.Enabled = bSet
        LIQVOL.Enabled = bSet
    End Sub

End Class
