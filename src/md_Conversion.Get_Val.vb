' Reads one named setting, measurement or flag group from a device over I2C and stores it in
' module-level arrays indexed by the device id. The Cntrl_Indi text picks the Case. Each Case
' makes one or more I2C read calls that fill ReadVal with a bit field of a register, then does one
' of three things: splits the field into single bits, rescales it, or combines a mantissa with a
' power-of-two exponent obtained through Compliment. Many Cases store both the raw field and a
' converted value, and several share registers, so one field can land in two arrays depending on
' the name requested. Results are available only through those arrays, since the Boolean returned
' is just the status of the last I2C call made.
Imports System.Math
Partial Module md_Conversion

    'Get Value from register, convert to physical representation and 
    Public Function Get_Val(ByVal Cntrl_Indi As String, ByVal id As Integer) As Boolean
        ' Starts False, so "Mod" returns False. A name that matches no Case makes no bus access
        ' and also returns False. In Cases with several reads it ends up holding only the result
        ' of the last call.
        Dim status As Boolean
        ' Passed to every I2C call and refilled by it, so each read overwrites the previous field.
        ' Cases that need two fields copy the first into Exponent or Low_Limit before the second
        ' read.
        Dim ReadVal As Integer
        Dim i As Integer
        Dim Low_Limit As Single
        ' Used as a general Single scratch value, not only for exponents. In several Cases it
        ' holds combined timing counts, single extracted bits and intermediate sums.
        Dim Exponent As Single
        ' Declared with upper bound 8, so it has nine slots, of which the bit loops fill only 0 to
        ' 7. Each filled slot ends up 0 or 1.
        Dim BitArray(8) As Integer

        ' The name is compared against these exact literals, spaces included. With no Case Else,
        ' an unmatched name leaves every array untouched.
        Select Case Cntrl_Indi

            Case "Flags"
                ' Both flag layouts first read the 16-bit word from &H79. Bit i goes to
                ' Status_Word(i, id) in the same order, so bit 0 lands in element 0.
                status = I2C(id, &H79, "R", 15, 0, ReadVal)
                '    'The records are in data blocks are not in the correct order
                'There are 8 bytes of words in data block.
                'This is more efficient that reading bytes of interest byte by byte.
                'The following code rearranges the values which were taken as words
                For i = 0 To 15
                    ' Masking with 2 ^ i isolates bit i, and dividing by 2 ^ i brings it down to 0
                    ' or 1. For ReadVal = &HA4 (164), i = 2 gives (164 And 4) / 4 = 1 and i = 0
                    ' gives 0.
                    Status_Word(i, id) = (ReadVal And 2 ^ i) / 2 ^ i
                Next

                ' From here each byte is expanded into BitArray and chosen bits are scattered into
                ' Flags and Fault_Flags. Slot numbers in those arrays follow neither register nor
                ' bit order, so the trailing names are the only map from slot to signal.
                status = I2C(id, &H7D, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next
                ' BitArray is reused for every register, so each group of assignments must stay
                ' directly after its own read loop or it will pick up bits of the next register.
                Fault_Flags(0, id) = BitArray(7) 'TRACKS_IN
                Flags(0, id) = BitArray(6)       'MEAS_RESETS

                status = I2C(id, &HFE81, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next

                ' Bit 7 of &HFE81 is not copied anywhere in this layout.
                Flags(1, id) = BitArray(0) 'ADC_CMP
                Flags(2, id) = BitArray(6) 'IOUT_WARN
                Flags(3, id) = BitArray(5) 'INVALID DATA
                Flags(4, id) = BitArray(4) 'PWM_FAULTS
                Flags(9, id) = BitArray(1) 'PSON
                Flags(12, id) = BitArray(3) 'SINGLE_RUN
                Fault_Flags(6, id) = BitArray(2) 'FOVP


                ' Every bit of &HFE80 is used here, bits 5 and 4 going to Fault_Flags and the rest
                ' to Flags.
                status = I2C(id, &HFE80, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next
                Flags(6, id) = BitArray(7) 'ramp counetr
                Flags(7, id) = BitArray(6) 'FAN_FAULT
                Flags(8, id) = BitArray(1) 'FAN_ENABLE
                Flags(13, id) = BitArray(2) 'FAN_WARN
                Flags(16, id) = BitArray(3) 'FAN_LOSS
                Fault_Flags(8, id) = BitArray(5)
                Fault_Flags(7, id) = BitArray(4) 'FAN LOSS FAULT
                Flags(21, id) = BitArray(0) 'FLOW_REVERSE


               
                ' Only bits 1 to 5 of &HFE82 are taken; bits 0, 6 and 7 are ignored.
                status = I2C(id, &HFE82, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next

                Flags(5, id) = BitArray(4) 'FAN_RANGE
                Fault_Flags(9, id) = BitArray(2) 'PHASE_DROP
                Flags(14, id) = BitArray(3) 'LOST_ILIM
                Flags(20, id) = BitArray(5) 'BISY
                Fault_Flags(10, id) = BitArray(1) 'LINE_FREQ_OUT_LIM

                ' All bits of &H7C except bit 6 are used, split between Flags and Fault_Flags.
                status = I2C(id, &H7C, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next

                Flags(10, id) = BitArray(3) 'HICCUP_TIMER
                Flags(11, id) = BitArray(5) 'SYNC_BAD
                Flags(15, id) = BitArray(0) 'FAST_CLF
                Flags(17, id) = BitArray(1) 'OT_HYST

                Fault_Flags(1, id) = BitArray(4) 'VFBOVF
                Fault_Flags(2, id) = BitArray(7) 'VFBUVF
                Fault_Flags(3, id) = BitArray(2) 'VINFBAVF

                ' Only the upper four bits of &H7A are taken.
                status = I2C(id, &H7A, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next

                Flags(18, id) = BitArray(5) 'FOCP
                Flags(19, id) = BitArray(6) 'FOVP
                Fault_Flags(4, id) = BitArray(4) 'VFBFBAUV
                Fault_Flags(5, id) = BitArray(7) 'VFBFBAOV

            ' An alternative map that fills the same Flags and Fault_Flags arrays from registers
            ' &HFE96 to &HFE9B. A slot such as Flags(2, id) therefore means a different signal
            ' depending on which name was read last, and the arrays keep no record of which map
            ' filled them.
            Case "Flagsi"
                status = I2C(id, &H79, "R", 15, 0, ReadVal)
                '    'The records are in data blocks are not in the correct order
                'There are 8 bytes of words in data block.
                'This is more efficient that reading bytes of interest byte by byte.
                'The following code rearranges the values which were taken as words
                For i = 0 To 15
                    Status_Word(i, id) = (ReadVal And 2 ^ i) / 2 ^ i
                Next

                ' Only bits 0, 6 and 7 of &HFE96 are used.
                status = I2C(id, &HFE96, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next
                Flags(1, id) = BitArray(0) 'ADC_CMP
                Flags(0, id) = BitArray(7) 'MEAS_RESETS
                Fault_Flags(0, id) = BitArray(6) 'TRACKS_IN

                ' All eight bits of &HFE97 go to Flags(2) to Flags(9) in reverse order, bit 7 to
                ' slot 2 down to bit 0 to slot 9.
                status = I2C(id, &HFE97, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next

                Flags(2, id) = BitArray(7) 'IOUT_WARN
                Flags(3, id) = BitArray(6) 'VFB_WARN
                Flags(4, id) = BitArray(5) 'VIN_WARN
                Flags(5, id) = BitArray(4) 'PIN_WARN
                Flags(6, id) = BitArray(3) 'TOFF_WARN
                Flags(7, id) = BitArray(2) 'IOUT_FAULT
                Flags(8, id) = BitArray(1) 'VINFBA_FAULT
                Flags(9, id) = BitArray(0) 'PWM_FAULT

                ' Bits 1 and 7 of &HFE98 are not used; bits 5 and 0 go to Fault_Flags.
                status = I2C(id, &HFE98, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next
                Flags(10, id) = BitArray(6) 'FAN_FAULT
                Flags(11, id) = BitArray(4) 'FAN_WARN
                Flags(12, id) = BitArray(3) 'FAN_LOSS
                Flags(13, id) = BitArray(2) 'FAN_RANGE
                Fault_Flags(9, id) = BitArray(0) 'PHASE_DROP
                Fault_Flags(1, id) = BitArray(5) 'SLEW_FAULT

                ' Bit 0 of &HFE99 is the only one left unread in this byte.
                status = I2C(id, &HFE99, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next
                Flags(14, id) = BitArray(6) 'OT_FAULT
                Flags(15, id) = BitArray(5) 'OT_WARN
                Flags(16, id) = BitArray(4) 'UV_WARN
                Flags(17, id) = BitArray(3) 'IIN_WARN
                Fault_Flags(6, id) = BitArray(1) 'LINE_FREQ_OUT_LIM
                Fault_Flags(2, id) = BitArray(7) 'VIN_OV_LV_LINE
                Fault_Flags(3, id) = BitArray(2) 'VOUT_OV_FAULT

                ' Bits 1 and 0 of &HFE9A are ignored; the BUSY bit lands in Fault_Flags here but
                ' Flags(20) in the other layout.
                status = I2C(id, &HFE9A, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next
                Fault_Flags(8, id) = BitArray(7) 'BUSY
                Fault_Flags(7, id) = BitArray(6) 'VINUV_FAULT
                Flags(18, id) = BitArray(4) 'HICCUP_TIMER
                Flags(19, id) = BitArray(3) 'VDDOV_BR
                Fault_Flags(4, id) = BitArray(5) 'IPSD_FAULT
                Fault_Flags(5, id) = BitArray(2) 'INSUFFICIENT_ACOK

                ' Only the lowest three bits of &HFE9B are used.
                status = I2C(id, &HFE9B, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    BitArray(i) = (ReadVal And 2 ^ i) / 2 ^ i
                Next
                Flags(20, id) = BitArray(2) 'FOVP
                Fault_Flags(10, id) = BitArray(1) 'SYNC_BAD
                Flags(21, id) = BitArray(0) 'FAST_CLF

            Case "Flags1"
                ' Stores the bits reversed: bit i goes to element 7 - i, so the most significant
                ' bit is element 0. ReadVal = &H81 sets elements 0 and 7 and clears the rest.
                status = I2C(id, &HFE01, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    Flags1(7 - i, id) = (ReadVal And 2 ^ i) / 2 ^ i
                Next
            Case "Flags2"
                ' Same reversed layout as Flags1, applied to &HFE02.
                status = I2C(id, &HFE02, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    Flags2(7 - i, id) = (ReadVal And 2 ^ i) / 2 ^ i
                Next
            Case "Flags3"
                ' Same reversed layout, applied to &HFE03.
                status = I2C(id, &HFE03, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    Flags3(7 - i, id) = (ReadVal And 2 ^ i) / 2 ^ i
                Next
            Case "IPV"
                ' Exponent and mantissa come from two reads of the same register. Bits 13 to 11 go
                ' through Compliment with width 3, then bits 10 to 0 give the mantissa, and the
                ' value is mantissa * 2 ^ exponent. If Compliment returns -2, a mantissa of 240
                ' gives 60.
                status = I2C(id, &H88, "R", 13, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H88, "R", 10, 0, ReadVal)
                IPV_Val(id) = ReadVal * 2 ^ Exponent
            Case "IPFreq"
                status = I2C(id, &HFE85, "R", 7, 0, ReadVal)
                IPPeriod_val(id) = ReadVal * 163.84 * 0.001
                ' Period and frequency come from the same count, so frequency = 1000 / period. A
                ' count of 122 gives a period of 122 * 163.84 * 0.001 = 19.988 and a frequency of
                ' 1 / (122 * 163.84e-6) = 50.03. A count of zero, with no input line, gives 0 Hz.
                IPFreq_Val(id) = If(ReadVal = 0, 0, 1 / (ReadVal * 163.84 * 0.000001))
            Case "IPI"
                ' Unlike IPV, the exponent field here spans bits 15 to 11 and is passed to
                ' Compliment with width 5.
                status = I2C(id, &H89, "R", 15, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 5)
                status = I2C(id, &H89, "R", 10, 0, ReadVal)
                IPI_Val(id) = ReadVal * 2 ^ Exponent
            Case "OPV"
                ' Same two-read pattern as IPV on register &H8B, with a 3-bit exponent field.
                status = I2C(id, &H8B, "R", 13, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H8B, "R", 10, 0, ReadVal)
                OPV_Val(id) = ReadVal * 2 ^ Exponent
            Case "IPP"
                ' Same pattern on register &H97; the first read is kept only as Exponent before
                ' ReadVal is reused.
                status = I2C(id, &H97, "R", 13, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                'READ THE MANTISSA
                status = I2C(id, &H97, "R", 10, 0, ReadVal)
                IPP_Val(id) = ReadVal * 2 ^ Exponent
            Case "Temp"
                ' Bits 15 to 4 form a 12-bit count scaled by 1600 / 4096. A count of 1024 gives
                ' 400, and the largest count, 4095, gives about 1599.6.
                status = I2C(id, &HFE86, "R", 15, 4, ReadVal)
                Temp_Val(id) = ReadVal * 1600 / 4096
            Case "Mod"
                ' Returns at once without any bus access, while status is still False.
                Return status
            Case "SwitchFreq"
                ' Keeps both the raw 6-bit field and the result of SF_Conversion from the same
                ' read.
                status = I2C(id, &HFE1B, "R", 5, 0, ReadVal)
                SwitchFreq_Reg(id) = ReadVal
                SwitchFreq_Val(id) = SF_Conversion(ReadVal)
            Case "OUTA_R"
                ' A 10-bit count is built from two registers: the whole of &HFE0C times 4 gives
                ' the top eight bits, and bits 3 to 2 of &HFE0D give the bottom two. The count is
                ' scaled by 40 / 1000, so bytes giving 100 and 3 yield 403 * 0.04 = 16.12. The
                ' other three edge timings follow the same pattern.
                status = I2C(id, &HFE0C, "R", 7, 0, ReadVal)
                Exponent = ReadVal * 4
                status = I2C(id, &HFE0D, "R", 3, 2, ReadVal)
                Exponent += ReadVal
                OUTA_T(0, id) = 40 * Exponent / 1000
            Case "OUTA_F"
                status = I2C(id, &HFE0E, "R", 7, 0, ReadVal)
                Exponent = ReadVal * 4
                status = I2C(id, &HFE0F, "R", 3, 2, ReadVal)
                Exponent += ReadVal
                OUTA_T(1, id) = 40 * Exponent / 1000
            Case "OUTB_R"
                status = I2C(id, &HFE10, "R", 7, 0, ReadVal)
                Exponent = ReadVal * 4
                status = I2C(id, &HFE11, "R", 3, 2, ReadVal)
                Exponent += ReadVal
                OUTB_T(0, id) = 40 * Exponent / 1000
            Case "OUTB_F"
                status = I2C(id, &HFE12, "R", 7, 0, ReadVal)
                Exponent = ReadVal * 4
                status = I2C(id, &HFE13, "R", 3, 2, ReadVal)
                Exponent += ReadVal
                OUTB_T(1, id) = 40 * Exponent / 1000
            Case "ModE"
                ' Walks &HFE0D, &HFE0F, &HFE11 and &HFE13, the same registers whose bits 3 to 2
                ' complete the edge timings above, and takes bit 1 of each as a Boolean.
                For i = 0 To 3
                    status = I2C(id, &HFE0D + i * 2, "R", 1, 1, ReadVal)
                    ModE(i, id) = IIf(ReadVal = 1, True, False)
                Next
            Case "ModS"
                ' Same four registers as ModE, but bit 0 of each.
                For i = 0 To 3
                    status = I2C(id, &HFE0D + i * 2, "R", 0, 0, ReadVal)
                    ModS(i, id) = IIf(ReadVal = 1, True, False)
                Next
            Case "PWMD"
                ' Bits 2 to 1 are read as one field and then split by testing bits 0 and 1 of
                ' ReadVal. With the field aligned to bit 0, PWMD(0) comes from register bit 1 and
                ' PWMD(1) from register bit 2.
                status = I2C(id, &HFE14, "R", 2, 1, ReadVal)
                For i = 0 To 1
                    Exponent = (ReadVal And 2 ^ i) / 2 ^ i
                    PWMD(i, id) = IIf(Exponent = 1, True, False)
                Next
            Case "Freq Dith"
                status = I2C(id, &HFE4F, "R", 0, 0, ReadVal)
                ' Any nonzero value counts as enabled, whereas most other Boolean Cases compare
                ' with 1.
                Freq_Dith(id) = IIf(ReadVal = 0, False, True)
            Case "Freq Dith time"
                ' Raw 7-bit count, stored without scaling.
                status = I2C(id, &HFE1D, "R", 6, 0, ReadVal)
                Freq_Dith_time(id) = ReadVal
            Case "Ibal Enable"
                ' Bit 7 of &HFE43 is the enable flag; the next Case reads bits 6 to 0 of the same
                ' register as the gain.
                status = I2C(id, &HFE43, "R", 7, 7, ReadVal)
                Ibal_Enable(id) = IIf(ReadVal = 0, False, True)
            Case "Ibal Gain"
                status = I2C(id, &HFE43, "R", 6, 0, ReadVal)
                Ibal_Gain(id) = ReadVal
            Case "Smart Freq T"
                status = I2C(id, &HFE1C, "R", 5, 0, ReadVal)
                Smart_freq_T(id) = ReadVal
            Case "Smart Freq E"
                ' &HFE4F packs several single-bit settings: bit 0 frequency dithering, bit 1
                ' SyncE, bit 2 Smart volt, bit 3 this enable, bit 4 Phase_Shed and bit 6
                ' feed-forward.
                status = I2C(id, &HFE4F, "R", 3, 3, ReadVal)
                Smart_freq_E(id) = IIf(ReadVal = 1, True, False)
            Case "First_Flag"
                ' The low and high nibbles of &HFE07 are both decoded by First_Flag_Conv, one per
                ' name.
                status = I2C(id, &HFE07, "R", 3, 0, ReadVal)
                First_Flag(id) = First_Flag_Conv(ReadVal, id)
            Case "Previous_Flag"
                status = I2C(id, &HFE07, "R", 7, 4, ReadVal)
                Previous_Flag(id) = First_Flag_Conv(ReadVal, id)
            Case "Min ON"
                ' Min ON is the high nibble and Min OFF the low nibble of &HFE15.
                status = I2C(id, &HFE15, "R", 7, 4, ReadVal)
                Min_ON(id) = ReadVal
            Case "Min OFF"
                status = I2C(id, &HFE15, "R", 3, 0, ReadVal)
                Min_OFF(id) = ReadVal
            Case "ILIM Sense"
                status = I2C(id, &HFE3E, "R", 7, 7, ReadVal)
                ' Stored inverted, so a register bit of 1 gives 0 and 0 gives 1; CS Range and PSON
                ' Pol store their bits the same way.
                ILIM_Sense(id) = IIf(ReadVal = 1, 0, 1)
            Case "Topo"
                ' Bit 4 of &HFE14, the same register PWMD reads bits 2 to 1 from.
                status = I2C(id, &HFE14, "R", 4, 4, ReadVal)
                Topo(id) = ReadVal
            Case "Filter Freq Current"
                ' Each filter Case stores the raw byte in Filter_Freq_Reg or Filter_Gain_Reg and
                ' the converted value in the matching slot of Filter_Freq or Filter_Gain; slots 0
                ' to 3 convert with their own index.
                status = I2C(id, &HFE2A, "R", 7, 0, ReadVal)
                Filter_Freq_Reg(0, id) = ReadVal
                Filter_Freq(0, id) = Reg_2_Freq(ReadVal, id, 0)
            Case "Filter Gain Current"
                status = I2C(id, &HFE29, "R", 7, 0, ReadVal)
                Filter_Gain_Reg(0, id) = ReadVal
                Filter_Gain(0, id) = Reg_2_Gain(ReadVal, id, 0)
            Case "Filter Freq Current Hi"
                status = I2C(id, &HFE2C, "R", 7, 0, ReadVal)
                Filter_Freq_Reg(1, id) = ReadVal
                Filter_Freq(1, id) = Reg_2_Freq(ReadVal, id, 1)
            Case "Filter Gain Current Hi"
                status = I2C(id, &HFE2B, "R", 7, 0, ReadVal)
                Filter_Gain_Reg(1, id) = ReadVal
                Filter_Gain(1, id) = Reg_2_Gain(ReadVal, id, 1)
            Case "Filter Freq Current LL"
                ' The LL settings occupy slots 4 and 5 but are converted with index 0 and 1, the
                ' same indices as the matching current settings.
                status = I2C(id, &HFE91, "R", 7, 0, ReadVal)
                Filter_Freq_Reg(4, id) = ReadVal
                Filter_Freq(4, id) = Reg_2_Freq(ReadVal, id, 0)
            Case "Filter Gain Current LL"
                status = I2C(id, &HFE90, "R", 7, 0, ReadVal)
                Filter_Gain_Reg(4, id) = ReadVal
                Filter_Gain(4, id) = Reg_2_Gain(ReadVal, id, 0)
            Case "Filter Freq Current Hi LL"
                status = I2C(id, &HFE93, "R", 7, 0, ReadVal)
                Filter_Freq_Reg(5, id) = ReadVal
                Filter_Freq(5, id) = Reg_2_Freq(ReadVal, id, 1)
            Case "Filter Gain Current Hi LL"
                status = I2C(id, &HFE92, "R", 7, 0, ReadVal)
                Filter_Gain_Reg(5, id) = ReadVal
                Filter_Gain(5, id) = Reg_2_Gain(ReadVal, id, 1)
            Case "Filter Freq Voltage"
                status = I2C(id, &HFE21, "R", 7, 0, ReadVal)
                Filter_Freq_Reg(2, id) = ReadVal
                Filter_Freq(2, id) = Reg_2_Freq(ReadVal, id, 2)
            Case "Filter Gain Voltage"
                status = I2C(id, &HFE20, "R", 7, 0, ReadVal)
                Filter_Gain_Reg(2, id) = ReadVal
                Filter_Gain(2, id) = Reg_2_Gain(ReadVal, id, 2)
            Case "Filter Freq Voltage Fast"
                status = I2C(id, &HFE23, "R", 7, 0, ReadVal)
                Filter_Freq_Reg(3, id) = ReadVal
                Filter_Freq(3, id) = Reg_2_Freq(ReadVal, id, 3)
            Case "Filter Gain Voltage Fast"
                status = I2C(id, &HFE22, "R", 7, 0, ReadVal)
                Filter_Gain_Reg(3, id) = ReadVal
                Filter_Gain(3, id) = Reg_2_Gain(ReadVal, id, 3)
            Case "VOUTOV Flag"
                ' Splits one register into three fields: bits 2 to 0 into element 0, bits 7 to 6
                ' into element 1 and bits 5 to 3 into element 2. The other flag Cases on &H45,
                ' &H50, &H56, &H5A and &H5C use the same layout.
                status = I2C(id, &H41, "R", 2, 0, ReadVal)
                VOUTOV_F(0, id) = ReadVal
                status = I2C(id, &H41, "R", 7, 6, ReadVal)
                VOUTOV_F(1, id) = ReadVal
                status = I2C(id, &H41, "R", 5, 3, ReadVal)
                VOUTOV_F(2, id) = ReadVal
            Case "VOUTUV Flag"
                status = I2C(id, &H45, "R", 2, 0, ReadVal)
                VOUTUV_F(0, id) = ReadVal
                status = I2C(id, &H45, "R", 7, 6, ReadVal)
                VOUTUV_F(1, id) = ReadVal
                status = I2C(id, &H45, "R", 5, 3, ReadVal)
                VOUTUV_F(2, id) = ReadVal
            Case "OT Flag"
                status = I2C(id, &H50, "R", 2, 0, ReadVal)
                OT_F(0, id) = ReadVal
                status = I2C(id, &H50, "R", 7, 6, ReadVal)
                OT_F(1, id) = ReadVal
                status = I2C(id, &H50, "R", 5, 3, ReadVal)
                OT_F(2, id) = ReadVal
            Case "VINOV Flag"
                status = I2C(id, &H56, "R", 2, 0, ReadVal)
                VINOV_F(0, id) = ReadVal
                status = I2C(id, &H56, "R", 7, 6, ReadVal)
                VINOV_F(1, id) = ReadVal
                status = I2C(id, &H56, "R", 5, 3, ReadVal)
                VINOV_F(2, id) = ReadVal
            Case "VINUV Flag"
                status = I2C(id, &H5A, "R", 2, 0, ReadVal)
                VINUV_F(0, id) = ReadVal
                status = I2C(id, &H5A, "R", 7, 6, ReadVal)
                VINUV_F(1, id) = ReadVal
                status = I2C(id, &H5A, "R", 5, 3, ReadVal)
                VINUV_F(2, id) = ReadVal
            Case "IINOC Flag"
                status = I2C(id, &H5C, "R", 2, 0, ReadVal)
                IINOC_F(0, id) = ReadVal
                status = I2C(id, &H5C, "R", 7, 6, ReadVal)
                IINOC_F(1, id) = ReadVal
                status = I2C(id, &H5C, "R", 5, 3, ReadVal)
                IINOC_F(2, id) = ReadVal
            Case "FOCP Flag"
                ' Element 1 of FOCP_F is not set here; the two fields of &HFE00 go into FOCP_F2.
                ' Fast_OCP is called with "G" after all four fields are stored.
                status = I2C(id, &HFE3D, "R", 4, 3, ReadVal)
                FOCP_F(0, id) = ReadVal
                status = I2C(id, &HFE00, "R", 7, 6, ReadVal)
                FOCP_F2(0, id) = ReadVal
                status = I2C(id, &HFE00, "R", 5, 4, ReadVal)
                FOCP_F2(1, id) = ReadVal
                status = I2C(id, &HFE3D, "R", 2, 0, ReadVal)
                FOCP_F(2, id) = ReadVal
                Fast_OCP(id, "G")
            Case "FOVP Flag"
                ' Element 2 is set to 0 rather than read from the device.
                status = I2C(id, &HFE31, "R", 1, 0, ReadVal)
                FOVP_F(0, id) = ReadVal
                status = I2C(id, &HFE01, "R", 7, 6, ReadVal)
                FOVP_F(1, id) = ReadVal
                FOVP_F(2, id) = 0
            Case "OLP Flag"
                ' Only elements 1 and 2 are set; element 0 keeps whatever it held before.
                status = I2C(id, &HFE02, "R", 7, 6, ReadVal)
                OLP_F(1, id) = ReadVal
                OLP_F(2, id) = 0
            Case "VDDOV Flag"
                ' Four single-bit reads: bit 1 of &HFE03 and bits 0, 2 and 3 of &HFE02.
                status = I2C(id, &HFE03, "R", 1, 1, ReadVal)
                VDDOV_F(0, id) = ReadVal
                status = I2C(id, &HFE02, "R", 0, 0, ReadVal)
                VDDOV_F(1, id) = ReadVal
                status = I2C(id, &HFE02, "R", 2, 2, ReadVal)
                VDDOV_F(2, id) = ReadVal
                status = I2C(id, &HFE02, "R", 3, 3, ReadVal)
                VDDOV_F(3, id) = ReadVal
            Case "Disable F"
                status = I2C(id, &HFE08, "R", 7, 0, ReadVal)
                ' Bit i goes to Disable_F(i, id) in the same order, unlike the reversed Flags1
                ' layout.
                For i = 0 To 7
                    Exponent = (ReadVal And 2 ^ i) / 2 ^ i
                    Disable_F(i, id) = IIf(Exponent = 1, True, False)
                Next
            Case "vinovf thresh"
                ' Rounded to a whole number with Math.Round, which rounds halves to even, so 110.5
                ' becomes 110 and 111.5 becomes 112.
                status = I2C(id, &H55, "R", 13, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H55, "R", 10, 0, ReadVal)
                VINOVF(id) = Round(ReadVal * 2 ^ Exponent, 0)
            Case "vinuvf thresh"
                status = I2C(id, &H59, "R", 13, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H59, "R", 10, 0, ReadVal)
                VINUVF(id) = Round(ReadVal * 2 ^ Exponent, 0)
            Case "vinuvf hyst"
                ' The fault mantissa from &H59 is kept in Low_Limit, the byte from &HFE51 is added
                ' to it, and the sum is scaled by the same exponent. A mantissa of 200, a byte of
                ' 20 and an exponent of -1 give 220 * 0.5 = 110.
                status = I2C(id, &H59, "R", 13, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H59, "R", 10, 0, ReadVal)
                Low_Limit = ReadVal
                status = I2C(id, &HFE51, "R", 7, 0, ReadVal)
                VINUVF_hyst(id) = Round((Low_Limit + ReadVal) * 2 ^ Exponent, 0)
                ' The upper bound uses a fixed mantissa of 252 at the current exponent, so an
                ' exponent of -1 gives 126.
                VINUVF_max(id) = Round(252 * 2 ^ Exponent, 0)
            Case "vinuvw thresh"
                status = I2C(id, &H58, "R", 13, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H58, "R", 10, 0, ReadVal)
                VINUVW(id) = Round(ReadVal * 2 ^ Exponent, 0)
            Case "vinon thresh"
                status = I2C(id, &H35, "R", 13, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H35, "R", 10, 0, ReadVal)
                VINON(id) = Round(ReadVal * 2 ^ Exponent, 0)
            Case "vinoff thresh"
                status = I2C(id, &H36, "R", 13, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H36, "R", 10, 0, ReadVal)
                VINOFF(id) = Round(ReadVal * 2 ^ Exponent, 0)
            Case "HILine thresh"
                ' HILine and LOLine pass a full byte to HL_Line, while the S variants below pass a
                ' 12-bit field to SHL_Line.
                status = I2C(id, &HFE35, "R", 7, 0, ReadVal)
                HILine(id) = HL_Line(ReadVal, id, "G")
            Case "LOLine thresh"
                status = I2C(id, &HFE36, "R", 7, 0, ReadVal)
                LOLine(id) = HL_Line(ReadVal, id, "G")
            Case "SHILine thresh"
                status = I2C(id, &HFE4B, "R", 11, 0, ReadVal)
                SHILine(id) = SHL_Line(ReadVal, id, "G")
            Case "SLOLine thresh"
                status = I2C(id, &HFE4B, "R", 11, 0, ReadVal)
                ' The offset byte from &HFE4D is subtracted from the 12-bit SHILine field and
                ' negative results are clamped to 0. So 300 and 40 give 260, while 30 and 40 give
                ' 0.
                Exponent = ReadVal
                status = I2C(id, &HFE4D, "R", 7, 0, ReadVal)
                Exponent -= ReadVal
                Exponent = IIf(Exponent < 0, 0, Exponent)
                SLOLine(id) = SHL_Line(CInt(Exponent), id, "G")
            Case "Vin Max Period"
                status = I2C(id, &HFE28, "R", 7, 0, ReadVal)
                VINMaxP(id) = ReadVal
            Case "Vin Min Period"
                status = I2C(id, &HFE27, "R", 7, 0, ReadVal)
                VINMinP(id) = ReadVal
            Case "SS Start"
                ' Soft-start start and time are bits 5 to 3 and 2 to 0 of &HFE2D, kept as raw
                ' codes.
                status = I2C(id, &HFE2D, "R", 5, 3, ReadVal)
                SSS(id) = ReadVal
            Case "SS Time"
                status = I2C(id, &HFE2D, "R", 2, 0, ReadVal)
                SST(id) = ReadVal
            Case "INR Start"
                status = I2C(id, &HFE2E, "R", 2, 0, ReadVal)
                INRS(id) = ReadVal
            Case "SS Loop"
                ' Bit 1 of &HFE24, a register whose other bits make up the Fast Loop Settings
                ' fields.
                status = I2C(id, &HFE24, "R", 1, 1, ReadVal)
                SSL(id) = ReadVal
            Case "VOUT_Set"
                status = I2C(id, &H20, "R", 2, 0, ReadVal)
                ' The exponent comes from bits 2 to 0 of &H20 with width 3, and a result of 0 is
                ' replaced by -2 before use. A mantissa of 48 then gives 48 * 2 ^ -2 = 12.
                VOUT_Exponent(id) = Compliment("G", ReadVal, 3)
                If VOUT_Exponent(id) = 0 Then VOUT_Exponent(id) = -2
                status = I2C(id, &H21, "R", 11, 0, ReadVal)
                VOUT_Command_Mantissa(id) = ReadVal
                VOUT_Set(id) = VOUT_Command_Mantissa(id) * 2 ^ VOUT_Exponent(id)
            Case "vfbaovf thresh"
                ' The output-voltage thresholds read the exponent from &H20 afresh each time and
                ' take an 11-bit mantissa from their own register.
                status = I2C(id, &H20, "R", 2, 0, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H40, "R", 10, 0, ReadVal)
                VFBAOVF(id) = Round(ReadVal * 2 ^ Exponent, 0)
            Case "vfbaovf hyst"
                ' Here the byte from &HFE50 is subtracted from the fault mantissa. A mantissa of
                ' 200 less 20 with an exponent of -1 gives 90; the lower bound uses the fixed
                ' mantissa 252, like the input case.
                status = I2C(id, &H20, "R", 2, 0, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H40, "R", 10, 0, ReadVal)
                Low_Limit = ReadVal
                status = I2C(id, &HFE50, "R", 7, 0, ReadVal)
                VFBAOVF_hys(id) = Round((Low_Limit - ReadVal) * 2 ^ Exponent, 0)
                VFBAOVF_min(id) = Round(252 * 2 ^ Exponent, 0)
            Case "vfbaovw thresh"
                status = I2C(id, &H20, "R", 2, 0, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H42, "R", 10, 0, ReadVal)
                VFBAOVW(id) = Round(ReadVal * 2 ^ Exponent, 0)
            Case "vfbuvf thresh"
                status = I2C(id, &H20, "R", 2, 0, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H44, "R", 10, 0, ReadVal)
                VFBUVF(id) = Round(ReadVal * 2 ^ Exponent, 0)
            Case "UV_warn thresh"
                status = I2C(id, &H20, "R", 2, 0, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H43, "R", 10, 0, ReadVal)
                UVWarn(id) = Round(ReadVal * 2 ^ Exponent, 0)
            Case "vfbfovr thresh"
                status = I2C(id, &HFE2F, "R", 6, 0, ReadVal)
                ' The 7-bit field is scaled to ReadVal * 0.492 / 128, offset by 1, then multiplied
                ' by (Board(4) + Board(3)) / Board(4). A field of 64 gives 1.246, and with
                ' Board(4) = 10 and Board(3) = 90 the result is 12.46.
                Exponent = ((ReadVal * 0.492 / 128) + 1) * (Board(4, id) + Board(3, id)) / Board(4, id)
                VFBFOVR(id) = Round(Exponent, 2)
            Case "vfbfovf thresh"
                status = I2C(id, &HFE30, "R", 6, 0, ReadVal)
                Exponent = ((ReadVal * 0.492 / 128) + 1) * (Board(4, id) + Board(3, id)) / Board(4, id)
                VFBFOVF(id) = Round(Exponent, 2)
            Case "CS Range"
                status = I2C(id, &HFE3E, "R", 1, 1, ReadVal)
                ' The bit is inverted into CS_Range_Reg, and CS_Range then converts that inverted
                ' value.
                CS_Range_Reg(id) = IIf(ReadVal = 1, 0, 1)
                CS_Range_Val(id) = CS_Range(CInt(CS_Range_Reg(id)), id)
            Case "csaocf thresh"
                status = I2C(id, &H5B, "R", 15, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 5)
                status = I2C(id, &H5B, "R", 10, 0, ReadVal)
                ' Mantissa times 2 ^ exponent is multiplied by the square root of 2 and rounded to
                ' two places, so a product of 10 becomes 14.14.
                CSAOCPF(id) = Round(ReadVal * 2 ^ Exponent * Sqrt(2), 2)
            Case "csaocw thresh"
                status = I2C(id, &H5D, "R", 15, 11, ReadVal)
                Exponent = Compliment("G", ReadVal, 5)
                status = I2C(id, &H5D, "R", 10, 0, ReadVal)
                CSAOCPW(id) = Round(ReadVal * 2 ^ Exponent * Sqrt(2), 2)
            Case "csfocf thresh"
                ' Bits 6 to 5 of &HFE3E, the register whose bit 7 gives ILIM Sense and bit 1 CS
                ' Range.
                status = I2C(id, &HFE3E, "R", 6, 5, ReadVal)
                CSFOCPF(id) = FOCP(ReadVal, id)
                CSFOCPF_reg(id) = ReadVal
            Case "PGOOD IP"
                status = I2C(id, &HFE0A, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    ' Each bit is stored inverted, so a register byte of &HFE leaves element 0 at
                    ' 1 and every other element at 0; ACOK IP does the same.
                    PGOOD_IP(i, id) = (ReadVal And 2 ^ i) / 2 ^ i
                    PGOOD_IP(i, id) = IIf(PGOOD_IP(i, id) = 1, 0, 1)
                Next
            Case "ACOK IP"
                status = I2C(id, &HFE0B, "R", 7, 0, ReadVal)
                For i = 0 To 7
                    ACOK_IP(i, id) = (ReadVal And 2 ^ i) / 2 ^ i
                    ACOK_IP(i, id) = IIf(ACOK_IP(i, id) = 1, 0, 1)
                Next
            Case "PGOOD Deb"
                ' PGOOD debounce is bits 1 to 0 and ACOK debounce bits 5 to 4 of &HFE05.
                status = I2C(id, &HFE05, "R", 1, 0, ReadVal)
                PGOOD_Deb(id) = ReadVal

            Case "ACOK Deb"
                status = I2C(id, &HFE05, "R", 5, 4, ReadVal)
                ACOK_Deb(id) = ReadVal
            Case "PSON Del"
                ' PSON delay is bits 3 to 2 and PSOFF delay bits 1 to 0 of &HFE06.
                status = I2C(id, &HFE06, "R", 3, 2, ReadVal)
                PSON_Del(id) = ReadVal
            Case "PSOFF Del"
                status = I2C(id, &HFE06, "R", 1, 0, ReadVal)
                PSOFF_Del(id) = ReadVal
            Case "RUR"
                status = I2C(id, &HFE3A, "R", 2, 0, ReadVal)
                RUR(id) = ReadVal
            Case "PSON Pol"
                status = I2C(id, &H02, "R", 1, 1, ReadVal)
                PSON_Pol(id) = IIf(ReadVal = 1, 0, 1)
            Case "PSON SWS"
                status = I2C(id, &H01, "R", 7, 7, ReadVal)
                PSON_SWS(id) = ReadVal
            Case "PSON Type"
                status = I2C(id, &H02, "R", 4, 4, ReadVal)
                ' Bit 4 of &H02 gates the type: only when it is 1 are bits 3 to 2 read; otherwise
                ' the type is stored as 0 with no second read.
                If ReadVal = 1 Then
                    status = I2C(id, &H02, "R", 3, 2, ReadVal)
                    PSON_Type(id) = ReadVal
                Else : PSON_Type(id) = 0
                End If
            Case "PIN Settings"
                status = I2C(id, &HFE39, "R", 2, 0, ReadVal)
                PIN_Settings_Exponent(id) = Compliment("G", ReadVal, 3)
                ' Exponents above 4 are capped at 4.
                PIN_Settings_Exponent(id) = IIf(PIN_Settings_Exponent(id) > 4, 4, PIN_Settings_Exponent(id))
            Case "pinopw thresh"
                status = I2C(id, &HFE39, "R", 2, 0, ReadVal)
                Exponent = Compliment("G", ReadVal, 3)
                status = I2C(id, &H6B, "R", 10, 0, ReadVal)
                ' Rounded to two decimal places, while the input-voltage thresholds round to whole
                ' numbers.
                PINOPW(id) = Round(ReadVal * 2 ^ Exponent, 2)
            Case "low p thresh"
                status = I2C(id, &HFE32, "R", 7, 0, ReadVal)
                Low_P_thresh(id) = Low_Pow_Th(ReadVal, id, "G")
            Case "low p thresh hyst"
                status = I2C(id, &HFE32, "R", 7, 0, ReadVal)
                ' The threshold byte and the hysteresis byte are added before conversion, so 100
                ' and 15 give Low_Pow_Th a count of 115.
                Exponent = ReadVal
                status = I2C(id, &HFE4E, "R", 7, 0, ReadVal)
                ReadVal = CInt(ReadVal + Exponent)
                Low_P_thresh_hyst(id) = Low_Pow_Th(ReadVal, id, "G")
            Case "Fast Loop Settings"
                ' Three fields of &HFE24 are read: bit 0, bits 4 to 2 and bits 6 to 5.
                status = I2C(id, &HFE24, "R", 0, 0, ReadVal)
                FLS_ED(id) = ReadVal
                status = I2C(id, &HFE24, "R", 4, 2, ReadVal)
                FLS_Delay(id) = ReadVal
                status = I2C(id, &HFE24, "R", 6, 5, ReadVal)
                FLS_Thresh(id) = ReadVal
            Case "RTD G Trim"
                status = I2C(id, &HFE18, "R", 7, 0, ReadVal)
                ' Values above 127 map to 127 - ReadVal, so 128 becomes -1, 200 becomes -73 and
                ' 255 becomes -128, while 0 to 127 pass through. The other gain trims use the same
                ' mapping.
                If ReadVal > 127 Then RTDG_Trim(id) = 127 - ReadVal Else RTDG_Trim(id) = ReadVal

            Case "RTD O Trim"
                status = I2C(id, &HFE17, "R", 7, 0, ReadVal)
                Exponent = ReadVal
                status = I2C(id, &HFE16, "R", 1, 0, ReadVal)
                ' Bits 1 to 0 of &HFE16 form the top of a 10-bit value above the byte from &HFE17.
                ' Values above 511 map to 511 - value, so 2 and 10 give 522 and then -11.
                ReadVal = ReadVal * 256 + Exponent
                If ReadVal > 511 Then RTDO_Trim(id) = 511 - ReadVal Else RTDO_Trim(id) = ReadVal
            Case "VFB G Trim"
                status = I2C(id, &HFE41, "R", 7, 0, ReadVal)
                If ReadVal > 127 Then VFBG_Trim(id) = 127 - ReadVal Else VFBG_Trim(id) = ReadVal
            Case "VAC G Trim"
                status = I2C(id, &HFE40, "R", 7, 0, ReadVal)
                If ReadVal > 127 Then VACG_Trim(id) = 127 - ReadVal Else VACG_Trim(id) = ReadVal
            Case "VAC O Trim"
                status = I2C(id, &HFE53, "R", 7, 0, ReadVal)
                ' Stored as the raw byte without the signed mapping; CS O Trim is handled the same
                ' way.
                VACO_Trim(id) = ReadVal
            Case "CS G Trim"
                status = I2C(id, &HFE42, "R", 7, 0, ReadVal)
                ' Two gain registers are read, each mapped on its own into CSG_Trim and CSG2_Trim.
                If ReadVal > 127 Then CSG_Trim(id) = 127 - ReadVal Else CSG_Trim(id) = ReadVal
                status = I2C(id, &HFE7E, "R", 7, 0, ReadVal)
                If ReadVal > 127 Then CSG2_Trim(id) = 127 - ReadVal Else CSG2_Trim(id) = ReadVal
            Case "CS O Trim"
                status = I2C(id, &HFE7F, "R", 7, 0, ReadVal)
                CSO_Trim(id) = ReadVal
            Case "PIN G Trim"
                status = I2C(id, &HFE34, "R", 7, 0, ReadVal)
                If ReadVal > 127 Then PING_Trim(id) = 127 - ReadVal Else PING_Trim(id) = ReadVal
            Case "PIN O Trim"
                status = I2C(id, &HFE33, "R", 7, 0, ReadVal)
                If ReadVal > 127 Then PINO_Trim(id) = 127 - ReadVal Else PINO_Trim(id) = ReadVal
            Case "PIN2 G Trim"
                status = I2C(id, &HFE8F, "R", 7, 0, ReadVal)
                If ReadVal > 127 Then PIN2G_Trim(id) = 127 - ReadVal Else PIN2G_Trim(id) = ReadVal
            Case "PIN2 O Trim"
                status = I2C(id, &HFE8E, "R", 7, 0, ReadVal)
                If ReadVal > 127 Then PIN2O_Trim(id) = 127 - ReadVal Else PIN2O_Trim(id) = ReadVal
            Case "VIN_Exponent"
                status = I2C(id, &HFE39, "R", 5, 3, ReadVal)
                ' Bits 5 to 3 of &HFE39; the PIN exponent comes from bits 2 to 0 of the same
                ' register.
                VIN_Exponent(id) = Compliment("G", ReadVal, 3)
            Case "Smart volt"
                status = I2C(id, &HFE4F, "R", 2, 2, ReadVal)
                Smart_voltage_e(id) = ReadVal
            Case "VOLL thresh"
                status = I2C(id, &HFE46, "R", 10, 0, ReadVal)
                ' The VO thresholds pass an 11-bit field to SHL_Line2 with "G", while VOP1 and
                ' VOP2 pass a 12-bit field to Low_Pow_Th.
                VOLL(id) = SHL_Line2(ReadVal, id, "G")
            Case "VOLH thresh"
                status = I2C(id, &HFE47, "R", 10, 0, ReadVal)
                VOLH(id) = SHL_Line2(ReadVal, id, "G")
            Case "VOHL thresh"
                status = I2C(id, &HFE48, "R", 10, 0, ReadVal)
                VOHL(id) = SHL_Line2(ReadVal, id, "G")
            Case "VOHH thresh"
                status = I2C(id, &HFE49, "R", 10, 0, ReadVal)
                VOHH(id) = SHL_Line2(ReadVal, id, "G")
            Case "VOSH thresh"
                status = I2C(id, &HFE4A, "R", 10, 0, ReadVal)
                VOSH(id) = SHL_Line2(ReadVal, id, "G")
            Case "VOP1 thresh"
                status = I2C(id, &HFE44, "R", 11, 0, ReadVal)
                VOP1(id) = Low_Pow_Th(ReadVal, id, "G")
            Case "VOP2 thresh"
                status = I2C(id, &HFE45, "R", 11, 0, ReadVal)
                VOP2(id) = Low_Pow_Th(ReadVal, id, "G")
            Case "SyncE"
                status = I2C(id, &HFE4F, "R", 1, 1, ReadVal)
                SyncE(id) = IIf(ReadVal = 1, True, False)
            Case "SyncFreqDiv"
                status = I2C(id, &HFE1E, "R", 1, 0, ReadVal)
                SyncFreqDiv(id) = ReadVal
            Case "SyncDel"
                status = I2C(id, &HFE4C, "R", 11, 0, ReadVal)
                ' A 12-bit count scaled by 40 / 1000, so 250 gives 10.
                SyncDel(id) = ReadVal * 40 / 1000
            Case "Phase_Shed"
                status = I2C(id, &HFE4F, "R", 4, 4, ReadVal)
                Phase_Shed(id) = ReadVal
            Case "AC Loss"
                ' Bits 4 to 3 of &HFE2E; INR Start uses bits 2 to 0 of the same register.
                status = I2C(id, &HFE2E, "R", 4, 3, ReadVal)
                AC_Loss(id) = ReadVal
            Case "I Feed Foward"
                status = I2C(id, &HFE4F, "R", 6, 6, ReadVal)
                FF_E(id) = ReadVal
            Case "OT FAULT"
                status = I2C(id, &HFE19, "R", 7, 0, ReadVal)
                OT_FAULT(id) = ReadVal
            Case "OT WARN"
                status = I2C(id, &HFE1A, "R", 7, 0, ReadVal)
                OT_WARN(id) = ReadVal
            Case "OT FAULT Response"
                ' These three Cases read the same fields of &H50 as OT Flag, storing each in its
                ' own array.
                status = I2C(id, &H50, "R", 7, 6, ReadVal)
                OT_RES(id) = ReadVal
            Case "OT FAULT Retry"
                status = I2C(id, &H50, "R", 5, 3, ReadVal)
                OT_RETRY(id) = ReadVal
            Case "OT FAULT Delay"
                status = I2C(id, &H50, "R", 2, 0, ReadVal)
                OT_DELAY(id) = ReadVal

        End Select
        ' Reached by every Case except Mod and returns the status of the last I2C call of the
        ' chosen Case.
        Return status
    End Function


End Module
