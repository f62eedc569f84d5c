' Plain stand-in for the PROKDLL coil-calculation library, which no registry serves; not the
' real library. It rates a finned coil with a simple model: the air-side energy balance, an
' effectiveness of 1 - e^-NTU with a fixed NTU a row, and pipe friction in the tubes. It reads
' no data files.
'
' ClCoil returns 0 when it computed, else one of these error codes:
'   1  air volume, tubes, finned length or fin pitch not above zero
'   2  the target can't be reached: the effectiveness it needs is not between 0 and 1, or the
'      liquid outlet is on the wrong side of its inlet
'   3  unknown geometry or fluid code
'   4  no circuit count keeps the liquid pressure drop under the maximum
Public Class ProkCoil

    Public CoilDesc As String
    Public Capacity, AirOutTemperature, AirOutHumidity, CoilWeight, AirPressureDrop As Double
    Public LiquidPressureDrop, LiquidOutTemperature, LiquidVolume, LiquidWeight As Double
    Public AirVelocity, LiquidVelocity As Double
    Public vRis(80) As Double 'Results, 27 is the coil price (€)

    Private Const AirDensity As Double = 1.2 'kg/m3
    Private Const AirCp As Double = 1.006 'kJ/kg K
    Private Const RowNtuPerMm As Double = 1.0 'NTU of one row at 1 mm fin pitch
    Private Const RowAirDrop As Double = 10.0 'Pa of one row per (m/s)² at 1 mm fin pitch
    Private Const WaterCp As Double = 4.186 'kJ/kg K
    Private Const GlycolCpLoss As Double = 0.4 'Share of the heat capacity lost at 100 % glycol
    Private Const RefrigerantCp As Double = 1.2 'kJ/kg K, for superheat and subcooling
    Private Const TubeFriction As Double = 0.02 'Darcy friction factor
    Private Const TubeWeight As Double = 4.0 'kg per m2 of face and row
    Private Const FinWeightPerMm As Double = 10.0 'kg per m2 of face and row at 1 mm fin pitch
    Private Const PricePerKg As Double = 12.0 '€

    Public Function ClCoil(aInput() As Double, sDataPath As String) As Short
        Dim sGeometry As String
        Dim dHeat, dDensity As Double 'Heat of condensation kJ/kg and density kg/m3 of the fluid
        Dim dEff, dMass As Double
        Dim iRows, iCircuits As Integer

        If aInput(15) <= 0 Or aInput(1) <= 0 Or aInput(2) <= 0 Or aInput(3) <= 0 Then Return 1

        Select Case aInput(5)
            Case 2 : sGeometry = "1022"
            Case 88 : sGeometry = "1227"
            Case 89 : sGeometry = "1635"
            Case 90 : sGeometry = "1630"
            Case Else : Return 3
        End Select
        Select Case aInput(16)
            Case 1 : dDensity = 1000
            Case 4 : dHeat = 180 : dDensity = 40
            Case 9 : dHeat = 2200 : dDensity = 1.1
            Case 12 : dHeat = 200 : dDensity = 40
            Case 13 : dHeat = 140 : dDensity = 50
            Case 16 : dHeat = 190 : dDensity = 60
            Case Else : Return 3
        End Select
        'Water is the only liquid, and liquid coils take nothing else
        If (aInput(16) = 1) <> (aInput(37) = 1) Then Return 3

        'The geometry name holds the tube diameter and the tube pitch in mm
        Dim dTube As Double = CDbl(sGeometry.Substring(0, 2)) / 1000
        Dim dFace As Double = aInput(1) * CDbl(sGeometry.Substring(2)) / 1000 * aInput(2) / 1000
        Dim dAirRate As Double = aInput(15) / 3600 * AirDensity * AirCp 'kW/K
        AirVelocity = Math.Round(aInput(15) / 3600 / dFace, 2)

        'Fluid temperature: liquid inlet, evaporating or condensing
        Dim dFluid As Double = aInput(24)
        If aInput(37) = 1 Then dFluid = aInput(17)
        If aInput(37) = 2 Then dFluid = aInput(22)
        Dim dSpan As Double = dFluid - aInput(13)
        Dim dRowNtu As Double = RowNtuPerMm / aInput(3)

        'The target gives the effectiveness: a capacity, else an outlet air, else the rows
        If aInput(31) > 0 Then
            dEff = aInput(31) / (dAirRate * Math.Abs(dSpan))
        ElseIf aInput(32) <> 0 Then
            dEff = (aInput(32) - aInput(13)) / dSpan
        Else
            dEff = 1 - Math.Exp(-aInput(0) * dRowNtu)
        End If
        If Not (dEff > 0 And dEff < 1) Then Return 2
        iRows = aInput(0)
        If iRows <= 0 Then iRows = Math.Ceiling(-Math.Log(1 - dEff) / dRowNtu) 'Size: the fewest rows

        Dim dToAir As Double = dEff * dAirRate * dSpan 'kW, below zero when the coil cools
        Capacity = Math.Round(Math.Abs(dToAir), 2)
        AirOutTemperature = Math.Round(aInput(13) + dEff * dSpan, 1)
        'Same moisture content, so the humidity follows the saturation pressure
        AirOutHumidity = Math.Round(Math.Min(100, aInput(14) * Saturation(aInput(13)) / Saturation(AirOutTemperature)))

        If aInput(37) = 1 Then
            Dim dCp As Double = WaterCp
            If aInput(27) = 1 Then dCp = WaterCp * (1 - GlycolCpLoss * aInput(28) / 100)
            If aInput(19) > 0 Then 'Flow given: it sets the outlet
                dMass = aInput(19) / 3600 * dDensity / 1000
                LiquidOutTemperature = Math.Round(aInput(17) - dToAir / (dMass * dCp), 1)
            Else 'Outlet given: it sets the flow
                If (aInput(18) - aInput(17)) * dToAir >= 0 Then Return 2
                LiquidOutTemperature = aInput(18)
                dMass = -dToAir / (dCp * (aInput(18) - aInput(17)))
            End If
            LiquidVolume = Math.Round(dMass * 3600 / dDensity * 1000)
        Else 'The refrigerant or steam changes phase, with its superheat and subcooling
            dMass = Capacity / (dHeat + RefrigerantCp * (aInput(25) + aInput(26)))
            LiquidWeight = Math.Round(dMass * 3600, 1)
        End If

        Dim dLength As Double = aInput(1) * iRows * aInput(2) / 1000 'm of tube in all
        iCircuits = aInput(4)
        If iCircuits <= 0 And aInput(37) <> 1 Then iCircuits = aInput(1) 'Refrigerant feeds every tube
        If iCircuits <= 0 Then 'The fewest circuits that keep the liquid drop under the maximum
            Do
                iCircuits += 1
                If iCircuits > aInput(1) Then Return 4
            Loop While TubeDrop(dMass, dDensity, dTube, dLength, iCircuits) > aInput(20)
        End If
        LiquidPressureDrop = Math.Round(TubeDrop(dMass, dDensity, dTube, dLength, iCircuits), 1)

        AirPressureDrop = Math.Round(iRows * RowAirDrop * AirVelocity ^ 2 / aInput(3))
        CoilWeight = Math.Round(dFace * iRows * (TubeWeight + FinWeightPerMm / aInput(3)), 1)
        vRis(27) = Math.Round(CoilWeight * PricePerKg * aInput(39), 2)
        CoilDesc = sGeometry & " - " & iRows & " rows - " & aInput(1) & " tubes - " & aInput(2) & " mm - " & iCircuits & " circuits"
        Return 0
    End Function

    'Pressure drop in kPa through one circuit; sets the fluid velocity in the tubes
    Private Function TubeDrop(dMass As Double, dDensity As Double, dTube As Double, dLength As Double, iCircuits As Integer) As Double
        Dim dVelocity As Double = dMass / dDensity / iCircuits / (Math.PI * dTube ^ 2 / 4)
        LiquidVelocity = Math.Round(dVelocity, 2)
        Return TubeFriction * dLength / iCircuits / dTube * dDensity * dVelocity ^ 2 / 2 / 1000
    End Function

    'Water vapour saturation pressure in hPa (Magnus)
    Private Function Saturation(dTemp As Double) As Double
        Return 6.112 * Math.Exp(17.62 * dTemp / (243.12 + dTemp))
    End Function

End Class
