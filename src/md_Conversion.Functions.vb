' Converts between a power controller's raw register values and engineering units or display
' strings: voltages, gains in dB, filter frequencies, switching frequency, temperature, protection
' limits and mantissa/exponent pairs. Most functions are plain arithmetic, but many read
' module-level tables indexed by id (SwitchFreq_Val, Filter_Freq_Reg, Board, OPV_Nom, IPI_Nom,
' CS2_Nom, Topo, CS_Range_Reg, ILIM_Sense) and Dev_Type, so those must be loaded for that id
' before calling. Paired functions go in opposite directions, and the value-to-register side
' clamps its result to 0..255 in Gain_2_Reg, HFGain_2_Reg, LFGain_2_Reg and Freq_2_Reg.
' Unlock_Test talks to the device over I2C, and Fast_OCP copies between FOCP_F and FOCP_F2 in the
' direction chosen by its type argument.
Option Explicit On

Partial Friend Module md_Conversion
    '**************************************************************************************************************
    Public Function Ext_Add_Conv(ByVal add As Integer, ByVal type As String) As String
        'Extend by adding 1 (log to linear conversion)

        Select Case type
            ' Values of 256 and up keep their low byte plus 256, so 300 stays 300 and 600 gives 88
            ' + 256 = 344. The numeric result is turned into the String return value.
            Case "4G"

                Ext_Add_Conv = IIf(add > 255, (add And 255) + 256, add)

            Case "IC"

                ' Values above 255 become "FE" plus the low byte padded to two hex digits, so 300
                ' gives "FE2C h" and 261 gives "FE05 h". Smaller values are unpadded, so 10 gives
                ' "A h". IIf evaluates both branches before choosing.
                Ext_Add_Conv = IIf(add > 255, "FE" & IIf((add And 255) < 16, "0", "") & Hex$(add And 255) & " h", Hex$(add) & " h")

            Case "hex"

                ' Same encoding as "IC" without the " h" suffix.
                Ext_Add_Conv = IIf(add > 255, "FE" & IIf((add And 255) < 16, "0", "") & Hex$(add And 255), Hex$(add))

            Case Else

                ' Any other type returns the plain decimal number as text.
                Ext_Add_Conv = add

        End Select
    End Function
    ''' <summary>
    ''' Each register step is 0.0625, so 8 gives 0.5.
    ''' </summary>
    Public Function Reg_2_DTThresh(ByVal reg As Integer) As Single
        'converts D/T threshold register to voltage
        Reg_2_DTThresh = reg * 0.0625   'VREF/16
    End Function
    ''' <summary>
    ''' Registers 0..7 map to combo indexes 7..14, 8 maps to 7, and values above 8 give 15 - reg, so
    ''' 9 gives 6 and 15 gives 0.
    ''' </summary>
    Public Function Reg_2_DTCmb(ByVal reg As Integer) As Integer
        'converts D to T register to D/T comboBox
        If reg < 8 Then
            Reg_2_DTCmb = reg + 7
        ElseIf reg > 8 Then
            Reg_2_DTCmb = 8 - reg + 7
        Else
            Reg_2_DTCmb = 7
        End If
    End Function
    ''' <summary>
    ''' Indexes below 8 give 15 - index, so 6 gives 9 and 7 gives 8. Higher indexes give index - 7,
    ''' so 14 gives 7.
    ''' </summary>
    Public Function DTCmb_2_Reg(ByVal DTCMB As Integer) As Integer
        'converts comboBox to register D to T setting
        If DTCMB < 8 Then
            DTCmb_2_Reg = 8 - DTCMB + 7
        Else : DTCmb_2_Reg = DTCMB - 7
        End If
    End Function
    ''' <summary>
    ''' Values below 8 count up in 5 ns steps (3 gives 15). Values of 8 and above count down from 0
    ''' (10 gives -10).
    ''' </summary>
    Public Function DTReg_2_Time(ByVal DTCMB As Integer) As Integer
        'converts D to T register to time
        If DTCMB < 8 Then
            DTReg_2_Time = DTCMB * 5    'Time resolution is 5 ns
        Else : DTReg_2_Time = (DTCMB - 8) * -5
        End If
    End Function
    Public Function Reg_2_LFGain(ByVal reg As Integer, ByVal id As Integer) As Single
        Dim L_F As Integer

        ' Keeps the Log10 argument above zero.
        If reg = 0 Then reg = 1 'Taking cares of Devided by zero

        ' L_F doubles across each band of SwitchFreq_Val(id) * 1000: below 97700 gives 1, below
        ' 195300 gives 2, below 390600 gives 4, anything higher gives 8.
        If SwitchFreq_Val(id) * 1000 < 97700 Then
            L_F = 1
        ElseIf SwitchFreq_Val(id) * 1000 < 195300 Then
            L_F = 2
        ElseIf SwitchFreq_Val(id) * 1000 < 390600 Then
            L_F = 4
        Else
            L_F = 8
        End If

        ' For example, with 100 (so 100000 after * 1000, L_F = 2) and reg 128: 12,800,000 / (204.8
        ' * 2 * 2π) ≈ 4973.6, so about 73.9 dB. LFGain_2_Reg turns this back into 128.
        Reg_2_LFGain = 20 * Math.Log10((reg * SwitchFreq_Val(id) * 1000) / (204.8 * L_F * 2 * Math.PI))


    End Function
    Public Function Reg_2_Gain(ByVal reg As Integer, ByVal id As Integer, ByVal type As Integer) As Single
        'Type: 0-Kfcomp, 1-Kfcomps, 2-Kfcompfa, 3-Kfcompfe, 4-Kfilta, 5-Kfilte. 

        Dim filter_center As Single 'Filter mid band freq
        ' Read from Filter_Freq_Reg for the same type and id, and forced to at least 1.
        Dim Fv As Integer           'Filter freq value

        ' Types 2 and 3 use the fixed values 120 and 1500. The other listed types use
        ' SwitchFreq_Val(id) * 1000.
        Select Case type
            Case 0
                filter_center = SwitchFreq_Val(id) * 1000
            Case 1
                filter_center = SwitchFreq_Val(id) * 1000 'Sampling CLK
            Case 2
                filter_center = 120
            Case 3
                filter_center = 1500
            Case 4
                filter_center = SwitchFreq_Val(id) * 1000
            Case 5
                filter_center = SwitchFreq_Val(id) * 1000   'OVSmaple CLK
        End Select

        Fv = Filter_Freq_Reg(type, id)
        If Fv = 0 Then Fv = 1
        If reg = 0 Then reg = 1 'Taking cares of Devided by zero

        ' Example with type 2, reg 10 and Fv 32: (80 + 10) * (448 / 288) * (120 / 2π) ≈ 2674,
        ' giving about 68.5 dB.
        Reg_2_Gain = 20 * Math.Log10(((8 * reg) + (Fv * reg / 32)) * ((512 - (2 * Fv)) / (256 + Fv)) * (filter_center / (2 * Math.PI)))

    End Function
    ''' <summary>
    ''' The reg parameter is the gain in dB here. The result is a Single clamped to 0..255 and is
    ''' not rounded to a whole register value.
    ''' </summary>
    Public Function Gain_2_Reg(ByVal reg As Integer, ByVal id As Integer, ByVal type As Integer) As Single
        'Type: 0-Kfcomp, 1-Kfcomps, 2-Kfcompfa, 3-Kfcompfe, 4-Kfilta, 5-Kfilte. 

        Dim filter_center As Single 'Filter mid band freq
        Dim Fv As Integer           'Filter freq value

        Select Case type
            Case 0
                filter_center = SwitchFreq_Val(id) * 1000
            Case 1
                filter_center = SwitchFreq_Val(id) * 1000 'Sampling CLK
            Case 2
                filter_center = 120
            Case 3
                filter_center = 1500
            Case 4
                filter_center = SwitchFreq_Val(id) * 1000
            Case 5
                filter_center = SwitchFreq_Val(id) * 1000   'OVSmaple CLK
        End Select

        Fv = Filter_Freq_Reg(type, id)

        If Fv = 0 Then Fv = 1 'Avoid Devision by 0 exception

        ' Uses 256 - Fv and a 32π numerator, not the expression Reg_2_Gain uses.
        Gain_2_Reg = (32 * Math.PI) * (10 ^ (reg / 20)) / ((256 - Fv) * filter_center)

        If Gain_2_Reg < 0 Then Gain_2_Reg = 0
        If Gain_2_Reg > 255 Then Gain_2_Reg = 255

    End Function
    ''' <summary>
    ''' Lookup for 0..7. Any other value leaves the function's default of 0.
    ''' </summary>
    Public Function Reg_2_ModH(ByVal reg As Integer) As Single
        'Converts Mod index Hi register to duty cycle in %
        Select Case reg
            Case 0
                Reg_2_ModH = 12.5
            Case 1
                Reg_2_ModH = 25
            Case 2
                Reg_2_ModH = 31.25
            Case 3
                Reg_2_ModH = 37.5
            Case 4
                Reg_2_ModH = 43.75
            Case 5
                Reg_2_ModH = 46.88
            Case 6
                Reg_2_ModH = 48.44
            Case 7
                Reg_2_ModH = 50
        End Select
    End Function
    ''' <summary>
    ''' Only 0..3 are mapped. Other values return 0.
    ''' </summary>
    Public Function Reg_2_ModL(ByVal reg As Integer) As Single
        'Converts Mod index Lo register to duty cycle in %
        Select Case reg
            Case 0
                Reg_2_ModL = 50
            Case 1
                Reg_2_ModL = 48.44
            Case 2
                Reg_2_ModL = 46.88
            Case 3
                Reg_2_ModL = 43.75
        End Select
    End Function
    Public Function Reg_2_HFGain(ByVal reg As Integer, ByVal id As Integer, ByVal ZeroFreq As Single, ByVal PoleFreq As Single) As Single
        'F1(s)= s/(2*pi*Fd1)+1
        'F2(s)= s/(2*pi*Fd2)+1
        'Filter(s)=Kfa*F2(s)/F1(s)
        'Discrete Filter(z)= Kfa * (1-exp(-wz*Ts))/(1-exp(-wp*Ts))
        'Kfa=8


        Dim wz As Single, wp As Single, L_F As Integer

        ' Keeps the Log10 argument above zero.
        If reg = 0 Then reg = 1 'Taking cares of Devided by zero

        If SwitchFreq_Val(id) * 1000 < 97700 Then
            L_F = 1
        ElseIf SwitchFreq_Val(id) * 1000 < 195300 Then
            L_F = 2
        ElseIf SwitchFreq_Val(id) * 1000 < 390600 Then
            L_F = 4
        Else
            L_F = 8
        End If

        ' wz and wp are exp(-2π·F/fs), with fs taken as SwitchFreq_Val(id) * 1000.
        wz = Math.Exp(-2 * Math.PI * ZeroFreq / (SwitchFreq_Val(id) * 1000))
        wp = Math.Exp(-2 * Math.PI * PoleFreq / (SwitchFreq_Val(id) * 1000))

        ' In VB, 1/2 is floating-point division, so ^ (1/2) is a square root. The gain is reg /
        ' 7.68 times the ratio of the pole term to the zero term.
        Reg_2_HFGain = 20 * Math.Log10((1 * reg / 7.68) * ((Math.Cos(0.6283 - wp) ^ 2 + 0.0001202) ^ (1 / 2)) / ((Math.Cos(0.6283 - wz) ^ 2 + 0.0001202) ^ (1 / 2)))
    End Function
    Public Function HFGain_2_Reg(ByVal gain As Single, ByVal id As Integer, ByVal ZeroFreq As Single, ByVal PoleFreq As Single) As Integer
        Dim wz As Single, wp As Single, numdB As Single, num1 As Single

        ' Same wz and wp as Reg_2_HFGain, so the same ZeroFreq, PoleFreq and id must be passed to
        ' invert a value.
        wz = Math.Exp(-2 * Math.PI * ZeroFreq / (SwitchFreq_Val(id) * 1000))
        wp = Math.Exp(-2 * Math.PI * PoleFreq / (SwitchFreq_Val(id) * 1000))

        numdB = 10 ^ (gain / 20)
        ' The zero and pole terms swap places compared with Reg_2_HFGain.
        num1 = numdB * ((Math.Cos(0.6283 - wz) ^ 2 + 0.0001202) ^ (1 / 2)) / ((Math.Cos(0.6283 - wp) ^ 2 + 0.0001202) ^ (1 / 2))
        ' 256 * 0.03 = 7.68, which undoes the reg / 7.68 in Reg_2_HFGain. CInt rounds halves to
        ' the even integer.
        HFGain_2_Reg = CInt(num1 * 256 * 0.03)

        If HFGain_2_Reg < 0 Then HFGain_2_Reg = 0
        If HFGain_2_Reg > 255 Then HFGain_2_Reg = 255

    End Function
    Public Function LFGain_2_Reg(ByVal gain As Single, ByVal id As Integer) As Integer
        Dim w As Single, LF As Integer, numdB As Single, num1 As Integer

        ' Same frequency bands and factors as Reg_2_LFGain.
        If SwitchFreq_Val(id) * 1000 < 97700 Then
            LF = 1
        ElseIf SwitchFreq_Val(id) * 1000 < 195300 Then
            LF = 2
        ElseIf SwitchFreq_Val(id) * 1000 < 390600 Then
            LF = 4
        Else
            LF = 8
        End If

        numdB = 10 ^ (gain / 20)

        w = 2 * Math.PI * numdB / (SwitchFreq_Val(id) * 1000)
        ' Inverse of Reg_2_LFGain: 73.9 dB at 100000 gives numdB ≈ 4973.6, w ≈ 0.3125, and 204.8 *
        ' 0.3125 * 2 = 128.
        num1 = CInt(204.8 * w * LF)

        If num1 < 0 Then num1 = 0
        If num1 > 255 Then num1 = 255

        LFGain_2_Reg = num1

    End Function
    Public Function Reg_2_Freq(ByVal reg As Integer, ByVal id As Integer, ByVal type As Integer) As Single
        'Type: 0-Kfcomps, 1-Kfilts, 2-Kfcompfa 3-Kfcompfe, 4-Kfilta, 5-Kfilte. 
        Dim filter_center As Single 'Filter mid band freq

        ' Same centre choice as Reg_2_Gain: 120 for type 2, 1500 for type 3, and the switching
        ' frequency for the rest.
        Select Case type
            Case 0
                filter_center = SwitchFreq_Val(id) * 1000
            Case 1
                filter_center = SwitchFreq_Val(id) * 1000 'Sampling CLK
            Case 2
                filter_center = 120
            Case 3
                filter_center = 1500
            Case 4
                filter_center = SwitchFreq_Val(id) * 1000
            Case 5
                filter_center = SwitchFreq_Val(id) * 1000   'OVSmaple CLK
        End Select

        If reg = 0 Then reg = 1 'Taking cares of Devided by zero

        ' Example with type 3 and reg 32: 448 * 1500 / (288 * 2π) ≈ 371.4. Freq_2_Reg maps 371.4
        ' back to 32.
        Reg_2_Freq = ((512 - 2 * reg) * filter_center) / ((256 + reg) * 2 * Math.PI)

    End Function
    Public Function Freq_2_Reg(ByVal freq As Single, ByVal id As Integer, ByVal type As Integer) As Integer
        'Type: 0-Kfcomps, 1-Kfilts, 2-Kfcompfa, 3-Kfcompfe, 4-Kfilta, 5-Kfilte. 

        Dim filter_center As Single 'Filter mid band freq
        Dim Fv As Integer           'Filter freq value

        Select Case type
            Case 0
                filter_center = SwitchFreq_Val(id) * 1000
            Case 1
                filter_center = SwitchFreq_Val(id) * 1000 'Sampling CLK
            Case 2
                filter_center = 120
            Case 3
                filter_center = 1500
            Case 4
                filter_center = SwitchFreq_Val(id) * 1000
            Case 5
                filter_center = SwitchFreq_Val(id) * 1000   'OVSmaple CLK
        End Select

        ' Bilinear-style inverse: with 1500 and freq 371.4, 256 * (1500 - 1166.8) / (1500 +
        ' 1166.8) ≈ 31.98, which rounds to 32. A frequency at or above centre/π gives 0 after
        ' clamping.
        Fv = CInt(256 * (filter_center - (freq * (Math.PI))) / (filter_center + (freq * Math.PI)))
        If Fv < 0 Then Fv = 0
        If Fv > 255 Then Fv = 255
        Freq_2_Reg = Fv

    End Function
    Public Function SF_Conversion(ByVal reg As Integer) As Single
        'convert register value to switching freq in kHz resolution

        reg = reg + 3

        ' The offset register picks a band. Each band gives a period in seconds as a count times
        ' 40 ns, with a smaller step in each higher band. Only the upper bound is tested because
        ' the branches run in order.
        If reg < 4 Then             '12.5kHz to 50kHz
            SF_Conversion = 0.00003328
        ElseIf reg < 8 Then         '50kHz to 100kHz
            SF_Conversion = (1024 - (reg * 64)) * 40 * 10 ^ -9
        ElseIf reg < 16 Then        '100kHz to 200kHz
            SF_Conversion = (512 - ((reg - 8) * 32)) * 40 * 10 ^ -9
        ElseIf reg < 32 Then        '200kHz to 400kHz
            SF_Conversion = (256 - ((reg - 16) * 8)) * 40 * 10 ^ -9
        ElseIf reg < 64 Then        '400kHz to 600kHz
            SF_Conversion = (128 - ((reg - 32) * 2)) * 40 * 10 ^ -9
        ElseIf reg = 64 Then        '600kHz
            SF_Conversion = 0.00000256
        Else                        '645kHz
            SF_Conversion = 0.00000248
        End If

        ' Turns the period into kHz. For example, reg 13 gives 16, then 256 * 40 ns = 10.24 µs,
        ' then 97.66. Reg 29 gives 195.31 and reg 61 gives 390.63.
        SF_Conversion = 1 / (SF_Conversion * 1000)
    End Function

    Public Function Temp_Conversion(ByVal reg_val As Integer) As Single
        'convert register value to Temp in 'C
        If reg_val < 332 Then

            ' A cubic below 332 and a quartic from 332 up. Register 0 gives 147.81.
            Temp_Conversion = -9 * 10 ^ -7 * reg_val ^ 3 + 1 * 10 ^ -3 * reg_val ^ 2 - 4.662 * 10 ^ -1 * reg_val + 1.4781 * 10 ^ 2
        Else
            Temp_Conversion = 6 * 10 ^ -13 * reg_val ^ 4 - 7 * 10 ^ -9 * reg_val ^ 3 + 3 * 10 ^ -5 * reg_val ^ 2 - 6.53 * 10 ^ -2 * reg_val + 8.8947 * 10 ^ 1
        End If
    End Function

    Public Function Temp_cmb_Conversion(ByVal ind As Integer) As String
        'convert register value to Temp in 'C
        Dim strng As String
        ' Index ind stands for ind * 3 mV. Its register equivalent is mV / 1000 * 256 / 1.6: index
        ' 100 gives 300 mV and 48 counts. Str adds a leading space for non-negative numbers.
        strng = Str(ind * 3) & "mV..." & Math.Round(Temp_Conversion((ind * 0.003) * 256 / 1.6), 2) & "C"
        Temp_cmb_Conversion = strng
    End Function
    Public Function OVS_Conversion(ByVal reg_val As Integer, ByVal id As Integer) As String
        Dim tmp_String As String
        ' 160 is shown as exactly 100% and the full OPV_Nom(0, id).
        If reg_val = 160 Then
            ' Each step is 0.625%, the same as 1.6 / 256 = 0.00625 used for the voltage. For
            ' example, 128 gives 80% and 0.8 times the nominal.
            tmp_String = Str(Math.Round(100, 1)) & "%.." & Str(Math.Round(OPV_Nom(0, id), 2)) & " V"
        Else : tmp_String = Str(Math.Round(reg_val * 0.625, 1)) & "%.." & Str(Math.Round(OPV_Nom(0, id) * Math.Round((reg_val * 1.6) / 256, 3), 2)) & " V"
        End If
        OVS_Conversion = tmp_String

    End Function
    Public Function VS3OVP_Conversion(ByVal reg_val As Integer, ByVal id As Integer) As String
        Dim tmp_String As String

        ' The ratio is (89 + reg) / 128 * 1.6, so 0 gives 111.25% and 39 gives 160%.
        tmp_String = Str(Math.Round(((89 + reg_val) / 128) * 1.6 * 100, 1)) & "%.." & Str(Math.Round(((89 + reg_val) / 128) * 1.6 * OPV_Nom(0, id), 1)) & " V"
        VS3OVP_Conversion = tmp_String
    End Function
    Public Function VS1UVP_Conversion(ByVal reg_val As Integer, ByVal id As Integer) As String
        Dim tmp_String As String
        ' The ratio is reg / 128 * 1.6, so 64 gives 80%.
        tmp_String = Str(Math.Round((reg_val / 128) * 1.6 * 100, 2)) & "%.." & Str(Math.Round((reg_val / 128) * 1.6 * OPV_Nom(0, id), 2)) & " V"
        VS1UVP_Conversion = tmp_String
    End Function
    Public Function CS1OCP_Conversion(ByVal reg_val As Integer, ByVal id As Integer) As String


        Dim tmp_String As String
        ' Scales IPI_Nom(0, id) by (1 + 8·reg) / 256 * 1.6, so 0 gives 0.00625 times the nominal
        ' and 31 gives about 1.556 times.
        tmp_String = Str(Math.Round(IPI_Nom(0, id) * (((1 + (8 * reg_val)) / 256) * 1.6), 2)) & " A"
        CS1OCP_Conversion = tmp_String
    End Function
    Public Function CS2OCP_Conversion(ByVal reg_val As Integer, ByVal id As Integer) As String
        'IL_pk=(1/(4*N*L*fsw))*(IA*(1-DCzk)+Vpk_loc*DCzk/Rs)
        'Freq. dependant equation
        'IL_pk=(Vref*(1+(reg_val/256))/(Rs*N))
        Dim tmp_String As String, N As Integer
        ' CS2_Nom(1, id) values 0, 1 and 2/3 give divisors 4, 2 and 1. Any other value leaves N at
        ' 0.
        Select Case CS2_Nom(1, id)
            Case 0
                N = 4
            Case 1
                N = 2
            Case 2
                N = 1
            Case 3
                N = 1
        End Select

        ' (1 + reg) / 256 * 0.25 V is shown in mV and divided by N * Board(3, id) for amps. The
        ' percentage also divides by Board(4, id). Reg 255 gives 250 mV.
        tmp_String = Str(Math.Round((((1 + reg_val) / 256) * 0.25) * 1000 * 100 / (N * Board(3, id) * Board(4, id)), 2)) & "%..." & Str(Math.Round((((1 + reg_val) / 256) * 0.25) * 1000 / (N * Board(3, id)), 2)) & " A" 'Vref=250mV
        CS2OCP_Conversion = tmp_String
    End Function
    Public Function LLM_Conversion(ByVal reg_val As Integer, ByVal id As Integer) As String
        Dim N As Integer
        ' The mapping here is the reverse of CS2OCP_Conversion: 0, 1 and 2 give 1, 2 and 4. Value
        ' 3 leaves N at 0, so every row then shows zero.
        Select Case CS2_Nom(1, id)
            Case 0
                N = 1
            Case 1
                N = 2
            Case 2
                N = 4
        End Select

        ' Each setting 1..7 picks a fixed base value that is scaled by N. It is shown both as amps
        ' over Board(3, id) and as a percentage over Board(3, id) * Board(4, id). 0 and anything
        ' above 7 show zero.
        Select Case reg_val
            Case 0
                LLM_Conversion = Str(Math.Round(0 / Board(3, id), 2)) & "A ..." & Str(Math.Round(0 / (Board(3, id) * Board(4, id)), 2)) & "%"
            Case 1
                LLM_Conversion = Str(Math.Round(1.5 * N / Board(3, id), 2)) & "A ..." & Str(Math.Round(1.5 * N * 100 / (Board(3, id) * Board(4, id)), 2)) & "%"
            Case 2
                LLM_Conversion = Str(Math.Round(3.1 * N / Board(3, id), 2)) & "A ..." & Str(Math.Round(3.1 * N * 100 / (Board(3, id) * Board(4, id)), 2)) & "%"
            Case 3
                LLM_Conversion = Str(Math.Round(4.9 * N / Board(3, id), 2)) & "A ..." & Str(Math.Round(4.9 * N * 100 / (Board(3, id) * Board(4, id)), 2)) & "%"
            Case 4
                LLM_Conversion = Str(Math.Round(6.6 * N / Board(3, id), 2)) & "A ..." & Str(Math.Round(6.6 * N * 100 / (Board(3, id) * Board(4, id)), 2)) & "%"
            Case 5
                LLM_Conversion = Str(Math.Round(8.3 * N / Board(3, id), 2)) & "A ..." & Str(Math.Round(8.3 * N * 100 / (Board(3, id) * Board(4, id)), 2)) & "%"
            Case 6
                LLM_Conversion = Str(Math.Round(9.8 * N / Board(3, id), 2)) & "A ..." & Str(Math.Round(9.8 * N * 100 / (Board(3, id) * Board(4, id)), 2)) & "%"
            Case 7
                LLM_Conversion = Str(Math.Round(11.5 * N / Board(3, id), 2)) & "A ..." & Str(Math.Round(11.5 * N * 100 / (Board(3, id) * Board(4, id)), 2)) & "%"
            Case Else
                LLM_Conversion = Str(Math.Round(0 / Board(3, id), 2)) & "A ..." & Str(Math.Round(0 / (Board(3, id) * Board(4, id)), 2)) & "%"
        End Select

    End Function
    Public Function FORFET_Conversion(ByVal reg_val As Integer, ByVal id As Integer) As String
        Dim tmp_String As String
        ' 25 mV per step from -105 mV, so 5 gives 20 mV. Amps are mV / Board(3, id).
        tmp_String = Str((-105 + reg_val * 25)) & " mV....." & Str(Math.Round(((-105 + reg_val * 25) / Board(3, id)), 2)) & "A"
        FORFET_Conversion = tmp_String
    End Function
    Public Function AORFET_Conversion(ByVal reg_val As Integer, ByVal id As Integer) As String
        '(reg_val*-5)mV
        Dim tmp_String As String
        ' -5 mV per step, and amps are mV / Board(3, id).
        tmp_String = Str((reg_val * -5)) & " mV....." & Str(Math.Round(((reg_val * -5) / Board(3, id)), 2)) & "A"
        AORFET_Conversion = tmp_String
    End Function
    Public Function EORFET_Conversion(ByVal reg_val As Integer, ByVal id As Integer) As String
        ' 0 is a negative setting of -7.9 times OPV_Nom(0, id). Other values grow by 15.8 times
        ' the nominal per step, starting at 0 for value 1.
        Select Case reg_val
            Case 0
                EORFET_Conversion = Str(-(OPV_Nom(0, id) * 0.5) * 15.8) & "mV"
            Case Else
                EORFET_Conversion = Str(OPV_Nom(0, id) * (reg_val - 1) * 15.8) & "mV"
        End Select
    End Function
    ''' <summary>
    ''' "G" decodes a two's-complement field of the given width, so with 8 bits, 250 gives -6 and
    ''' 128 gives -128. Any other type encodes, so -6 gives 250.
    ''' </summary>
    Public Function Compliment(ByVal type As String, ByVal num As Single, ByVal bits As Integer) As Single
        Select Case type
            Case "G"
                ' Values at or above half the range wrap negative. Smaller values pass through
                ' unchanged.
                If num >= 2 ^ (bits - 1) Then
                    Compliment = (num - (2 ^ (bits)))
                Else : Compliment = num
                End If
            Case Else
                ' Only negative inputs are encoded, so positive values outside the field, such as
                ' 300 with 8 bits, come back unchanged.
                If num < 0 Then
                    Compliment = ((num + (2 ^ bits)))
                Else : Compliment = num
                End If

        End Select
        If num = 0 Then Compliment = 0
    End Function
    Public Function PMBUS_F_Delay(ByVal reg As Integer) As String

        ' Steps of 8 * 42 = 336 ms from a base of 252 ms, so 1 gives 588 ms.
        PMBUS_F_Delay = Str(((reg * 8) + 6) * 42) & "ms"

    End Function
    Public Sub Unlock_Test(ByVal id As Integer)
        Dim reg, reg_old, reg_new As Integer

        ' The register is read into reg, then a different value is written. It is reg + 1, or reg
        ' - 1 at 255 so that it stays within 8 bits.
        I2C(id, 65079, "R", 7, 0, reg)
        reg_new = IIf(reg < 255, reg + 1, reg - 1)
        I2C(id, 65079, "W", 7, 0, reg_new)
        ' Reading back the written value means the write took effect, and that sets Unlock(id).
        I2C(id, 65079, "R", 7, 0, reg_old)
        Unlock(id) = IIf(reg_new = reg_old, True, False)

        ' Puts the original value back, so the test leaves the register as it found it.
        I2C(id, 65079, "W", 7, 0, reg)

    End Sub
    Public Sub Fast_OCP(ByRef id As Integer, ByRef type As String)
        ' "G" combines a range code in FOCP_F2(0, id) and an offset in FOCP_F2(1, id) into
        ' FOCP_F(1, id). Range 1, 2 and 3 start at 1, 5 and 9, and range 0 means 0.
        If type = "G" Then
            Select Case FOCP_F2(0, id)
                Case 0
                    FOCP_F(1, id) = 0
                Case 1
                    FOCP_F(1, id) = FOCP_F2(1, id) + 1
                Case 2
                    FOCP_F(1, id) = FOCP_F2(1, id) + 5
                Case 3
                    FOCP_F(1, id) = FOCP_F2(1, id) + 9
            End Select
        Else
            ' Other types split FOCP_F(1, id) back into range and offset, so 7 gives range 2 with
            ' offset 2, and 2 + 5 = 7 in the "G" direction.
            If FOCP_F(1, id) = 0 Then
                FOCP_F2(0, id) = 0
                FOCP_F2(1, id) = 0
            ElseIf FOCP_F(1, id) < 5 Then
                FOCP_F2(0, id) = 1
                FOCP_F2(1, id) = FOCP_F(1, id) - 1
            ElseIf FOCP_F(1, id) < 9 Then
                FOCP_F2(0, id) = 2
                FOCP_F2(1, id) = FOCP_F(1, id) - 5
            Else
                FOCP_F2(0, id) = 3
                FOCP_F2(1, id) = FOCP_F(1, id) - 9
            End If
        End If
    End Sub
    Public Sub Mant_Exp(ByVal type As String, ByRef Value As Double, ByRef MantL As Integer, ByRef MantH As Integer, ByRef Exp As Integer)

        Dim Tmp As Integer
        'Computes Mantissa, Exponent 16-bit from Value
        Select Case type
            Case "ME"
                If Value <> 0 Then
                    ' Storing log2(Value / 2^15) in an Integer rounds it to the nearest whole
                    ' number, which keeps the mantissa between about 23170 and 46341 and therefore
                    ' within 16 bits. Value 100000 gives Exp 2.
                    Exp = (Math.Log(Value / (2 ^ 15)) / Math.Log(2))
                    ' 100000 * 2^-2 = 25000, which is split into MantL 168 and MantH 97. A
                    ' negative Exp such as -15 (for Value 1) is stored as its 8-bit two's
                    ' complement, 241.
                    Tmp = Value * (2 ^ -Exp)
                    Exp = Compliment("R", Exp, 8)
                    MantL = Tmp And 255
                    MantH = CInt((Tmp And 65280) / 256)
                Else
                    Exp = 0
                    MantL = 0
                    MantH = 0
                End If
            Case "V"
                ' Reverse direction: rebuilds the 16-bit mantissa and decodes the 8-bit signed
                ' exponent, so 97, 168 and 2 give 100000 again.
                Tmp = (MantH * 256) + MantL
                Exp = Compliment("G", Exp, 8)
                Value = Tmp * (2 ^ Exp)
        End Select
    End Sub
    Public Function Board_Conversion(ByVal type As String, ByVal num As Integer, ByVal val As Single) As Single
        'Converts the Board define to right unit
        Select Case type
            ' "Val" multiplies by a scale chosen by the Board index. Any other type divides by the
            ' same scale, so the two directions undo each other: index 6 takes 5 to 0.005 and
            ' back.
            Case "Val"
                Select Case num
                    ' Indexes 1..5 use 1000. Indexes 6, 9, 11, 12 and 19 use 0.001, and 8, 10 and
                    ' 18 use 0.000001. Every other index is left unscaled.
                    Case 1 To 5
                        Board_Conversion = val * 1000.0
                    Case 6
                        Board_Conversion = val * 0.001
                    Case 8
                        Board_Conversion = val * 0.000001
                    Case 9
                        Board_Conversion = val * 0.001
                    Case 10
                        Board_Conversion = val * 0.000001
                    Case 11 To 12
                        Board_Conversion = val * 0.001 'Convert from Milli
                    Case 18
                        Board_Conversion = val * 0.000001
                    Case 19
                        Board_Conversion = val * 0.001
                    Case Else
                        Board_Conversion = val
                End Select
            Case Else
                Select Case num
                    Case 1 To 5
                        Board_Conversion = val / 1000.0
                    Case 6
                        Board_Conversion = val / 0.001
                    Case 8
                        Board_Conversion = val / 0.000001
                    Case 9
                        Board_Conversion = val / 0.001
                    Case 10
                        Board_Conversion = val / 0.000001
                    Case 11 To 12
                        Board_Conversion = val / 0.001  'Convert to Milli
                    Case 18
                        Board_Conversion = val / 0.000001
                    Case 19
                        Board_Conversion = val / 0.001
                    Case Else
                        Board_Conversion = val
                End Select
        End Select
    End Function
    Public Function Period_Set(ByVal reg As Integer) As Single
        ' For example, 10 gives 40 * 0.04096 = 1.64.
        Period_Set = Math.Round((reg * 4) * 0.04096, 2)
    End Function
    Public Function CS_Range(ByVal reg As Integer, ByVal id As Integer) As Single
        Dim myG As Single = 1

        ' myG divides Board(6, id) by Board(15, id) when the device is "ADP1047" and Board(14, id)
        ' is 1, or, for other devices, when Topo(id) is 1. FOCP and Low_Pow_Th make the same
        ' choice.
        If Dev_Type = "ADP1047" Then
            If Board(14, id) = 1 Then myG = Board(15, id)
        Else
            If Topo(id) = 1 Then myG = Board(15, id)
        End If

        ' 0.5 or 0.75 over the effective Board(6, id), rounded to a whole number with banker's
        ' rounding. For example, 0.01 with myG 1 and reg 1 gives 75.
        If reg = 0 Then
            CS_Range = Math.Round(0.5 / (Board(6, id) / myG), 0) 'Check for ADP1047
        Else
            CS_Range = Math.Round(0.75 / (Board(6, id) / myG), 0)
        End If

    End Function
    Public Function EXP_Select(ByVal Max_value As Single, ByVal Max_range As Integer) As Integer
        Dim x As Integer
        ' Finds the smallest x for which Max_value < Max_range * 2^x: 100 with 1023 gives -3. If
        ' no x up to 15 fits, the loop ends with x at 16.
        For x = -16 To 15 'ADP1047 is up to 12
            If Max_value < (Max_range * (2 ^ x)) Then
                Exit For
            End If
        Next
        EXP_Select = x
    End Function
    Public Function IIN_Settings(ByVal range As Single) As Integer
        ' Each doubling of range raises the setting by one, so 3 gives -9 and anything above 32
        ' gives -5.
        Select Case range
            Case Is <= 2
                IIN_Settings = -10  '1024mA
            Case Is <= 4
                IIN_Settings = -9    '512mA
            Case Is <= 8
                IIN_Settings = -8    '256mA
            Case Is <= 16
                IIN_Settings = -7    '128mA
            Case Is <= 32
                IIN_Settings = -6    '64mA
            Case Else
                IIN_Settings = -5    '32mA
        End Select
    End Function
    Public Function FOCP(ByVal reg As Integer, ByVal id As Integer) As Single
        Dim myG As Single = 1
        If Dev_Type = "ADP1047" Then
            If Board(14, id) = 1 Then myG = Board(15, id)
        Else
            If Topo(id) = 1 Then myG = Board(15, id)
        End If
        ' When ILIM_Sense(id) is 1, each reg step subtracts 20e-6 * Board(5, id) from 1.5 before
        ' dividing by Board(12, id). Otherwise each step adds the same amount to -0.5 and the
        ' result is divided by the effective Board(6, id).
        If ILIM_Sense(id) = 1 Then
            FOCP = ((1.5 - (((reg * 20) + 20) * 0.000001 * Board(5, id))) / Board(12, id)) 'Ric & Rcs2
        Else
            FOCP = (-0.5 + (((reg * 20) + 60) * 0.000001 * Board(5, id))) / (Board(6, id) / myG) 'Ric & Rcs2
        End If
    End Function
    Public Function Low_Pow_Th(ByVal val As Single, ByVal id As Integer, ByVal type As String) As Single
        Dim myG As Single = 1
        If Dev_Type = "ADP1047" Then
            If Board(14, id) = 1 Then myG = Board(15, id)
        Else
            If Topo(id) = 1 Then myG = Board(15, id)
        End If
        Dim VlpV As Single
        ' CS_Range_Reg(id) = 1 selects the 0.75 scale, and anything else selects 0.5.
        VlpV = IIf(CS_Range_Reg(id) = 1, 0.75, 0.5)     '1.6*3/4 or 1.6*1/2 VREF
        ' "G" multiplies val by the same factor that the other branch divides by, so the two
        ' directions undo each other. The factor is 1.6 * VlpV * (Board(1) + Board(2)) / (Board(2)
        ' * effective Board(6) * 4096).
        If type = "G" Then
            Low_Pow_Th = val * 1.6 * VlpV * (Board(1, id) + Board(2, id)) / (Board(2, id) * (Board(6, id) / myG) * (2 ^ 12))
        Else
            Low_Pow_Th = val * (2 ^ 12) * Board(2, id) * (Board(6, id) / myG) / (1.6 * VlpV * (Board(1, id) + Board(2, id)))
        End If
    End Function
    Public Function HL_Line(ByVal reg As Integer, ByVal id As Integer, ByVal GR As String) As Single

        Select Case GR
            Case "G"
                ' Scales reg by 1.6 / 256 and by (Board(1) + Board(2)) / Board(2). Only this
                ' direction is rounded to two decimals.
                HL_Line = (reg * 1.6 * (Board(2, id) + Board(1, id))) / (256 * Board(2, id))
                HL_Line = Math.Round(HL_Line, 2)
            Case "R"
                ' Inverse of "G" without rounding. Any GR other than "G" or "R" returns 0.
                HL_Line = (reg * Board(2, id) * 256) / (1.6 * (Board(2, id) + Board(1, id)))
        End Select

    End Function
End Module
