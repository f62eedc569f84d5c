<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CoilType = New System.Windows.Forms.Label()
        Me.TGIN = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.HUMGIN = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TLIN = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TLOUT = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DPMAX = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CoilTypeVal = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.AIRVOL = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TGOUT = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.KWREQ = New System.Windows.Forms.TextBox()
        Me.PAL = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.COILLEN = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.KWOUT = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.OUTAIR = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DPAIR = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DPLIQ = New System.Windows.Forms.Label()
        Me.OUTL = New System.Windows.Forms.Label()
        Me.LIQOUT = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.WEIGHT = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LIQVOL = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.VELAIR = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.VELLIQ = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GLIC = New System.Windows.Forms.TextBox()
        Me.CALCMODE = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LIQUIDTYPE = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.SUPERHEAT = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.SUBCOOL = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.EVAPTEMP = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CONDTEMP = New System.Windows.Forms.TextBox()
        Me.CALCTYPE = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.NR = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.NC = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TUBES = New System.Windows.Forms.TextBox()
        Me.PriceFactor = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PriceLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(636, 72)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(121, 42)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Compute Coil"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CoilType
        '
        Me.CoilType.AutoSize = True
        Me.CoilType.Location = New System.Drawing.Point(118, 363)
        Me.CoilType.Name = "CoilType"
        Me.CoilType.Size = New System.Drawing.Size(10, 13)
        Me.CoilType.TabIndex = 1
        Me.CoilType.Text = "."
        '
        'TGIN
        '
        Me.TGIN.Location = New System.Drawing.Point(174, 131)
        Me.TGIN.Name = "TGIN"
        Me.TGIN.Size = New System.Drawing.Size(61, 20)
        Me.TGIN.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 131)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Inlet temperature"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(308, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Inlet Relative humidity"
        '
        'HUMGIN
        '
        Me.HUMGIN.Location = New System.Drawing.Point(451, 131)
        Me.HUMGIN.Name = "HUMGIN"
        Me.HUMGIN.Size = New System.Drawing.Size(61, 20)
        Me.HUMGIN.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 221)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Liquid Inlet temperature"
        '
        'TLIN
        '
        Me.TLIN.Location = New System.Drawing.Point(174, 221)
        Me.TLIN.Name = "TLIN"
        Me.TLIN.Size = New System.Drawing.Size(61, 20)
        Me.TLIN.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 247)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Liquid outside temperature"
        '
        'TLOUT
        '
        Me.TLOUT.Location = New System.Drawing.Point(174, 247)
        Me.TLOUT.Name = "TLOUT"
        Me.TLOUT.Size = New System.Drawing.Size(61, 20)
        Me.TLOUT.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 273)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(127, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Liquid max Pressure Drop"
        '
        'DPMAX
        '
        Me.DPMAX.Location = New System.Drawing.Point(174, 273)
        Me.DPMAX.Name = "DPMAX"
        Me.DPMAX.Size = New System.Drawing.Size(61, 20)
        Me.DPMAX.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(21, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Coil geometry"
        '
        'CoilTypeVal
        '
        Me.CoilTypeVal.FormattingEnabled = True
        Me.CoilTypeVal.Items.AddRange(New Object() {"1022", "1227", "1635", "1630"})
        Me.CoilTypeVal.Location = New System.Drawing.Point(174, 18)
        Me.CoilTypeVal.Name = "CoilTypeVal"
        Me.CoilTypeVal.Size = New System.Drawing.Size(100, 21)
        Me.CoilTypeVal.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Air volume (m3/h)"
        '
        'AIRVOL
        '
        Me.AIRVOL.Location = New System.Drawing.Point(174, 102)
        Me.AIRVOL.Name = "AIRVOL"
        Me.AIRVOL.Size = New System.Drawing.Size(61, 20)
        Me.AIRVOL.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(21, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Desired out temperature"
        '
        'TGOUT
        '
        Me.TGOUT.Location = New System.Drawing.Point(174, 159)
        Me.TGOUT.Name = "TGOUT"
        Me.TGOUT.Size = New System.Drawing.Size(61, 20)
        Me.TGOUT.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(308, 159)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Desired Capacity (kW)"
        '
        'KWREQ
        '
        Me.KWREQ.Location = New System.Drawing.Point(451, 159)
        Me.KWREQ.Name = "KWREQ"
        Me.KWREQ.Size = New System.Drawing.Size(61, 20)
        Me.KWREQ.TabIndex = 8
        '
        'PAL
        '
        Me.PAL.FormattingEnabled = True
        Me.PAL.Items.AddRange(New Object() {"1,8", "2", "2,5", "3", "4", "4,5", "5", "6"})
        Me.PAL.Location = New System.Drawing.Point(174, 45)
        Me.PAL.Name = "PAL"
        Me.PAL.Size = New System.Drawing.Size(100, 21)
        Me.PAL.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Fin pitch"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(308, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Coil finned lenght (mm)"
        '
        'COILLEN
        '
        Me.COILLEN.Location = New System.Drawing.Point(451, 21)
        Me.COILLEN.Name = "COILLEN"
        Me.COILLEN.Size = New System.Drawing.Size(61, 20)
        Me.COILLEN.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(22, 363)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 13)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Coil"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(22, 389)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 13)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Capacity (kW)"
        '
        'KWOUT
        '
        Me.KWOUT.AutoSize = True
        Me.KWOUT.Location = New System.Drawing.Point(118, 389)
        Me.KWOUT.Name = "KWOUT"
        Me.KWOUT.Size = New System.Drawing.Size(10, 13)
        Me.KWOUT.TabIndex = 29
        Me.KWOUT.Text = "."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 418)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 13)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Air outlet condition"
        '
        'OUTAIR
        '
        Me.OUTAIR.AutoSize = True
        Me.OUTAIR.Location = New System.Drawing.Point(118, 418)
        Me.OUTAIR.Name = "OUTAIR"
        Me.OUTAIR.Size = New System.Drawing.Size(10, 13)
        Me.OUTAIR.TabIndex = 31
        Me.OUTAIR.Text = "."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(364, 418)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 13)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Pressure drop (Pa)"
        '
        'DPAIR
        '
        Me.DPAIR.AutoSize = True
        Me.DPAIR.Location = New System.Drawing.Point(463, 418)
        Me.DPAIR.Name = "DPAIR"
        Me.DPAIR.Size = New System.Drawing.Size(10, 13)
        Me.DPAIR.TabIndex = 33
        Me.DPAIR.Text = "."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(364, 449)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 13)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "Pressure drop (kPa)"
        '
        'DPLIQ
        '
        Me.DPLIQ.AutoSize = True
        Me.DPLIQ.Location = New System.Drawing.Point(463, 449)
        Me.DPLIQ.Name = "DPLIQ"
        Me.DPLIQ.Size = New System.Drawing.Size(10, 13)
        Me.DPLIQ.TabIndex = 37
        Me.DPLIQ.Text = "."
        '
        'OUTL
        '
        Me.OUTL.AutoSize = True
        Me.OUTL.Location = New System.Drawing.Point(19, 449)
        Me.OUTL.Name = "OUTL"
        Me.OUTL.Size = New System.Drawing.Size(94, 13)
        Me.OUTL.TabIndex = 36
        Me.OUTL.Text = "Liquid outlet cond."
        '
        'LIQOUT
        '
        Me.LIQOUT.AutoSize = True
        Me.LIQOUT.Location = New System.Drawing.Point(118, 449)
        Me.LIQOUT.Name = "LIQOUT"
        Me.LIQOUT.Size = New System.Drawing.Size(10, 13)
        Me.LIQOUT.TabIndex = 35
        Me.LIQOUT.Text = "."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(364, 389)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(62, 13)
        Me.Label24.TabIndex = 42
        Me.Label24.Text = "Weight (kg)"
        '
        'WEIGHT
        '
        Me.WEIGHT.AutoSize = True
        Me.WEIGHT.Location = New System.Drawing.Point(463, 389)
        Me.WEIGHT.Name = "WEIGHT"
        Me.WEIGHT.Size = New System.Drawing.Size(10, 13)
        Me.WEIGHT.TabIndex = 41
        Me.WEIGHT.Text = "."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(308, 247)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 13)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "Liquid volume (dm3/h)"
        '
        'LIQVOL
        '
        Me.LIQVOL.Location = New System.Drawing.Point(451, 247)
        Me.LIQVOL.Name = "LIQVOL"
        Me.LIQVOL.Size = New System.Drawing.Size(61, 20)
        Me.LIQVOL.TabIndex = 11
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(228, 418)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 13)
        Me.Label22.TabIndex = 50
        Me.Label22.Text = "Inlet Vel. (m/s)"
        '
        'VELAIR
        '
        Me.VELAIR.AutoSize = True
        Me.VELAIR.Location = New System.Drawing.Point(309, 418)
        Me.VELAIR.Name = "VELAIR"
        Me.VELAIR.Size = New System.Drawing.Size(10, 13)
        Me.VELAIR.TabIndex = 49
        Me.VELAIR.Text = "."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(228, 449)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 13)
        Me.Label26.TabIndex = 52
        Me.Label26.Text = "Fluid Vel. (m/s)"
        '
        'VELLIQ
        '
        Me.VELLIQ.AutoSize = True
        Me.VELLIQ.Location = New System.Drawing.Point(309, 449)
        Me.VELLIQ.Name = "VELLIQ"
        Me.VELLIQ.Size = New System.Drawing.Size(10, 13)
        Me.VELLIQ.TabIndex = 51
        Me.VELLIQ.Text = "."
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(308, 221)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 13)
        Me.Label25.TabIndex = 53
        Me.Label25.Text = "Eth glycol % (weight)"
        '
        'GLIC
        '
        Me.GLIC.Location = New System.Drawing.Point(451, 221)
        Me.GLIC.Name = "GLIC"
        Me.GLIC.Size = New System.Drawing.Size(61, 20)
        Me.GLIC.TabIndex = 54
        '
        'CALCMODE
        '
        Me.CALCMODE.FormattingEnabled = True
        Me.CALCMODE.Items.AddRange(New Object() {"Std Tolerance", "Certified"})
        Me.CALCMODE.Location = New System.Drawing.Point(585, 22)
        Me.CALCMODE.Name = "CALCMODE"
        Me.CALCMODE.Size = New System.Drawing.Size(112, 21)
        Me.CALCMODE.TabIndex = 57
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(518, 26)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 13)
        Me.Label28.TabIndex = 58
        Me.Label28.Text = "Calc. mode"
        '
        'LIQUIDTYPE
        '
        Me.LIQUIDTYPE.Enabled = False
        Me.LIQUIDTYPE.FormattingEnabled = True
        Me.LIQUIDTYPE.Items.AddRange(New Object() {"Water", "Steam", "R134a", "R404a", "R407c", "R410a"})
        Me.LIQUIDTYPE.Location = New System.Drawing.Point(174, 185)
        Me.LIQUIDTYPE.Name = "LIQUIDTYPE"
        Me.LIQUIDTYPE.Size = New System.Drawing.Size(100, 21)
        Me.LIQUIDTYPE.TabIndex = 59
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(21, 188)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(62, 13)
        Me.Label29.TabIndex = 60
        Me.Label29.Text = "Liquid Type"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(308, 300)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(73, 13)
        Me.Label30.TabIndex = 67
        Me.Label30.Text = "Superheating "
        '
        'SUPERHEAT
        '
        Me.SUPERHEAT.Enabled = False
        Me.SUPERHEAT.Location = New System.Drawing.Point(451, 300)
        Me.SUPERHEAT.Name = "SUPERHEAT"
        Me.SUPERHEAT.Size = New System.Drawing.Size(61, 20)
        Me.SUPERHEAT.TabIndex = 68
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(308, 326)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(60, 13)
        Me.Label31.TabIndex = 66
        Me.Label31.Text = "Subcooling"
        '
        'SUBCOOL
        '
        Me.SUBCOOL.Enabled = False
        Me.SUBCOOL.Location = New System.Drawing.Point(451, 326)
        Me.SUBCOOL.Name = "SUBCOOL"
        Me.SUBCOOL.Size = New System.Drawing.Size(61, 20)
        Me.SUBCOOL.TabIndex = 65
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(20, 326)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(123, 13)
        Me.Label32.TabIndex = 62
        Me.Label32.Text = "Evaporating temperature"
        '
        'EVAPTEMP
        '
        Me.EVAPTEMP.Enabled = False
        Me.EVAPTEMP.Location = New System.Drawing.Point(174, 326)
        Me.EVAPTEMP.Name = "EVAPTEMP"
        Me.EVAPTEMP.Size = New System.Drawing.Size(61, 20)
        Me.EVAPTEMP.TabIndex = 64
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(20, 300)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(122, 13)
        Me.Label33.TabIndex = 61
        Me.Label33.Text = "Condensing temperature"
        '
        'CONDTEMP
        '
        Me.CONDTEMP.Enabled = False
        Me.CONDTEMP.Location = New System.Drawing.Point(174, 300)
        Me.CONDTEMP.Name = "CONDTEMP"
        Me.CONDTEMP.Size = New System.Drawing.Size(61, 20)
        Me.CONDTEMP.TabIndex = 63
        '
        'CALCTYPE
        '
        Me.CALCTYPE.FormattingEnabled = True
        Me.CALCTYPE.Items.AddRange(New Object() {"Liquid", "Direct Expansion", "Condenser"})
        Me.CALCTYPE.Location = New System.Drawing.Point(174, 72)
        Me.CALCTYPE.Name = "CALCTYPE"
        Me.CALCTYPE.Size = New System.Drawing.Size(100, 21)
        Me.CALCTYPE.TabIndex = 69
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(21, 75)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(47, 13)
        Me.Label34.TabIndex = 70
        Me.Label34.Text = "Coil type"
        '
        'NR
        '
        Me.NR.Location = New System.Drawing.Point(636, 159)
        Me.NR.Name = "NR"
        Me.NR.Size = New System.Drawing.Size(61, 20)
        Me.NR.TabIndex = 71
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(518, 162)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(81, 13)
        Me.Label21.TabIndex = 72
        Me.Label21.Text = "Number of rows"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(518, 191)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(92, 13)
        Me.Label35.TabIndex = 74
        Me.Label35.Text = "Number of circuits"
        '
        'NC
        '
        Me.NC.Location = New System.Drawing.Point(636, 188)
        Me.NC.Name = "NC"
        Me.NC.Size = New System.Drawing.Size(61, 20)
        Me.NC.TabIndex = 73
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(518, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 13)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "Number of tubes"
        '
        'TUBES
        '
        Me.TUBES.Location = New System.Drawing.Point(636, 133)
        Me.TUBES.Name = "TUBES"
        Me.TUBES.Size = New System.Drawing.Size(61, 20)
        Me.TUBES.TabIndex = 78
        '
        'PriceFactor
        '
        Me.PriceFactor.Location = New System.Drawing.Point(451, 51)
        Me.PriceFactor.Name = "PriceFactor"
        Me.PriceFactor.Size = New System.Drawing.Size(61, 20)
        Me.PriceFactor.TabIndex = 80
        Me.PriceFactor.Text = "1"
        Me.PriceFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(308, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 13)
        Me.Label15.TabIndex = 81
        Me.Label15.Text = "Price factor"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(633, 389)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 13)
        Me.Label18.TabIndex = 83
        Me.Label18.Text = "Coil price (€)"
        '
        'PriceLabel
        '
        Me.PriceLabel.AutoSize = True
        Me.PriceLabel.Location = New System.Drawing.Point(732, 389)
        Me.PriceLabel.Name = "PriceLabel"
        Me.PriceLabel.Size = New System.Drawing.Size(10, 13)
        Me.PriceLabel.TabIndex = 82
        Me.PriceLabel.Text = "."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(809, 481)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.PriceLabel)
        Me.Controls.Add(Me.PriceFactor)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TUBES)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.NC)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.NR)
        Me.Controls.Add(Me.CALCTYPE)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.SUPERHEAT)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.SUBCOOL)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.EVAPTEMP)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.CONDTEMP)
        Me.Controls.Add(Me.LIQUIDTYPE)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CALCMODE)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.GLIC)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.VELLIQ)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.VELAIR)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.LIQVOL)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.WEIGHT)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.DPLIQ)
        Me.Controls.Add(Me.OUTL)
        Me.Controls.Add(Me.LIQOUT)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DPAIR)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.OUTAIR)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.KWOUT)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.COILLEN)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.PAL)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.KWREQ)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TGOUT)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.AIRVOL)
        Me.Controls.Add(Me.CoilTypeVal)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DPMAX)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TLOUT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TLIN)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.HUMGIN)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TGIN)
        Me.Controls.Add(Me.CoilType)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form1"
        Me.Text = "PROK DLL TEST FORM"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CoilType As System.Windows.Forms.Label
    Friend WithEvents TGIN As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HUMGIN As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TLIN As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TLOUT As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DPMAX As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CoilTypeVal As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents AIRVOL As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TGOUT As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents KWREQ As System.Windows.Forms.TextBox
    Friend WithEvents PAL As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents COILLEN As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents KWOUT As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents OUTAIR As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DPAIR As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DPLIQ As System.Windows.Forms.Label
    Friend WithEvents OUTL As System.Windows.Forms.Label
    Friend WithEvents LIQOUT As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents WEIGHT As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LIQVOL As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents VELAIR As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents VELLIQ As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents GLIC As System.Windows.Forms.TextBox
    Friend WithEvents CALCMODE As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents LIQUIDTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents SUPERHEAT As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents SUBCOOL As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents EVAPTEMP As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents CONDTEMP As System.Windows.Forms.TextBox
    Friend WithEvents CALCTYPE As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents NR As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents NC As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TUBES As System.Windows.Forms.TextBox
    Friend WithEvents PriceFactor As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PriceLabel As System.Windows.Forms.Label

End Class
