' Turns per-device settings, kept in module-level arrays indexed by id, into register writes
' through I2C, with the setting chosen by a text name. Each Case reads the stored values and
' converts them: it scales and rounds them to Integer, packs flags into bits, inverts polarity,
' clamps, or divides by a power-of-two exponent. It then writes each result into a bit field,
' where the two numbers after the mode letter are the field's high and low bit. Addresses written
' as 254 * 256 + n equal 65024 + n. Several cases first read an exponent back from the device, so
' the case that writes that exponent must run before them. The System.Math import supplies Sqrt
' for the current-sense thresholds.
Imports System.Math
Partial Module md_Conversion

	''' <summary>
	''' Returns the result of the last I2C call its case makes, because each call overwrites
	''' Set_Val. A name that matches no Case leaves Set_Val at its default False, and no write
	''' happens.
	''' </summary>
	Function Set_Val(ByVal Cntrl_Indi As String, ByVal id As Integer) As Boolean
		Dim ctr1, ctr2 As Integer
		' A local Integer starts at 0, so cases that never assign i2cval before a call, such as
		' "Factory", pass 0.
		Dim i2cval As Integer

		Select Case Cntrl_Indi
			' "Update EEPROM", "Clear Faults" and "Factory" use mode "S" with a small address,
			' unlike the "W" field writes.
			Case "Update EEPROM"
				i2cval = 1
				Set_Val = I2C(id, 21, "S", 7, 0, i2cval)
			Case "SwitchFreq"
				i2cval = SwitchFreq_Reg(id)
				Set_Val = I2C(id, 254 * 256 + 27, "W", 5, 0, i2cval)
			Case "OUTA_R"
				' Time is scaled by 1000 / 40 and rounded to Integer. For example, 1.0 gives 25.
				' (25 And 4092) / 4 = 6 goes to bits 7..0 of the first register, and 25 And 3 = 1
				' goes to bits 3..2 of the next one. Masking with 4092 leaves a multiple of 4, so
				' the division is exact.
				ctr1 = OUTA_T(0, id) * 1000 / 40
				i2cval = (ctr1 And 4092) / 4
				Set_Val = I2C(id, 254 * 256 + 12, "W", 7, 0, i2cval)
				i2cval = ctr1 And 3
				Set_Val = I2C(id, 254 * 256 + 13, "W", 3, 2, i2cval)
			' Same split as "OUTA_R", here into the register pair 14/15, then 16/17 and 18/19 for
			' the two B edges.
			Case "OUTA_F"
				ctr1 = OUTA_T(1, id) * 1000 / 40
				i2cval = (ctr1 And 4092) / 4
				Set_Val = I2C(id, 254 * 256 + 14, "W", 7, 0, i2cval)
				i2cval = ctr1 And 3
				Set_Val = I2C(id, 254 * 256 + 15, "W", 3, 2, i2cval)
			Case "OUTB_R"
				ctr1 = OUTB_T(0, id) * 1000 / 40
				i2cval = (ctr1 And 4092) / 4
				Set_Val = I2C(id, 254 * 256 + 16, "W", 7, 0, i2cval)
				i2cval = ctr1 And 3
				Set_Val = I2C(id, 254 * 256 + 17, "W", 3, 2, i2cval)
			Case "OUTB_F"
				ctr1 = OUTB_T(1, id) * 1000 / 40
				i2cval = (ctr1 And 4092) / 4
				Set_Val = I2C(id, 254 * 256 + 18, "W", 7, 0, i2cval)
				i2cval = ctr1 And 3
				Set_Val = I2C(id, 254 * 256 + 19, "W", 3, 2, i2cval)
			Case "Go"
				i2cval = 1
				Set_Val = I2C(id, 254 * 256 + 20, "W", 0, 0, i2cval)
			Case "ModE"
				' Loops over addresses 13, 15, 17 and 19 (plus 65024), the same registers whose
				' bits 3..2 hold the low timing bits above. ModE sets bit 1 and ModS sets bit 0,
				' so these writes share registers with the edge timings.
				For ctr1 = 0 To 3
					i2cval = IIf(ModE(ctr1, id), 1, 0)
					Set_Val = I2C(id, 254 * 256 + 13 + ctr1 * 2, "W", 1, 1, i2cval)
				Next
			Case "ModS"
				For ctr1 = 0 To 3
					i2cval = IIf(ModS(ctr1, id), 1, 0)
					Set_Val = I2C(id, 254 * 256 + 13 + ctr1 * 2, "W", 0, 0, i2cval)
				Next
			Case "PWMD"
				i2cval = 0
				' Packs PWMD(0) into bit 0 and PWMD(1) into bit 1. With both True the value is 3,
				' written to bits 2..1 of register 20, which also holds "Go" at bit 0 and "Topo"
				' at bit 4.
				For ctr1 = 0 To 1
					ctr2 = IIf(PWMD(ctr1, id), 1, 0)
					i2cval = i2cval + ctr2 * (2 ^ ctr1)
				Next
				Set_Val = I2C(id, 254 * 256 + 20, "W", 2, 1, i2cval)
			' Register 79 collects single-bit enables: Freq Dith bit 0, SyncE bit 1, Smart volt
			' bit 2, Smart Freq E bit 3, Phase_Shed bit 4 and I Feed Foward bit 6.
			Case "Freq Dith"
				i2cval = IIf(Freq_Dith(id), 1, 0)
				Set_Val = I2C(id, 254 * 256 + 79, "W", 0, 0, i2cval)
			Case "Freq Dith time"
				i2cval = Freq_Dith_time(id)
				Set_Val = I2C(id, 254 * 256 + 29, "W", 6, 0, i2cval)
			' Register 67 holds the enable in bit 7 and the gain in bits 6..0, so the two cases
			' write separate fields of one byte.
			Case "Ibal Enable"
				i2cval = IIf(Ibal_Enable(id), 1, 0)
				Set_Val = I2C(id, 254 * 256 + 67, "W", 7, 7, i2cval)
			Case "Ibal Gain"
				i2cval = Ibal_Gain(id)
				Set_Val = I2C(id, 254 * 256 + 67, "W", 6, 0, i2cval)
			Case "Smart Freq T"
				i2cval = Smart_freq_T(id)
				Set_Val = I2C(id, 254 * 256 + 28, "W", 5, 0, i2cval)
			Case "Smart Freq E"
				i2cval = IIf(Smart_freq_E(id), 1, 0)
				Set_Val = I2C(id, 254 * 256 + 79, "W", 3, 3, i2cval)
			Case "Min ON"
				i2cval = Min_ON(id)
				Set_Val = I2C(id, 254 * 256 + 21, "W", 7, 4, i2cval)
			Case "Min OFF"
				i2cval = Min_OFF(id)
				Set_Val = I2C(id, 254 * 256 + 21, "W", 3, 0, i2cval)
			Case "ILIM Sense"
				' Inverted: a stored 1 writes 0 and any other value writes 1. "CS Range" and "PSON
				' Pol" follow the same rule.
				i2cval = IIf(ILIM_Sense(id) = 1, 0, 1)
				Set_Val = I2C(id, 254 * 256 + 62, "W", 7, 7, i2cval)
			Case "Topo"
				i2cval = Topo(id)
				Set_Val = I2C(id, 254 * 256 + 20, "W", 4, 4, i2cval)
			Case "Clear Faults"
				i2cval = 1
				Set_Val = I2C(id, 3, "S", 7, 0, i2cval)
			' Filter index 0, 1, 4, 5, 2 and 3 map to current, current Hi, current LL, current Hi
			' LL, voltage and voltage Fast. Each index has its gain at address n and its frequency
			' at n + 1.
			Case "Filter Freq Current"
				i2cval = Filter_Freq_Reg(0, id)
				Set_Val = I2C(id, 254 * 256 + 42, "W", 7, 0, i2cval)
			Case "Filter Gain Current"
				i2cval = Filter_Gain_Reg(0, id)
				Set_Val = I2C(id, 254 * 256 + 41, "W", 7, 0, i2cval)
			Case "Filter Freq Current Hi"
				i2cval = Filter_Freq_Reg(1, id)
				Set_Val = I2C(id, 254 * 256 + 44, "W", 7, 0, i2cval)
			Case "Filter Gain Current Hi"
				i2cval = Filter_Gain_Reg(1, id)
				Set_Val = I2C(id, 254 * 256 + 43, "W", 7, 0, i2cval)
			Case "Filter Freq Current LL"
				i2cval = Filter_Freq_Reg(4, id)
				Set_Val = I2C(id, 254 * 256 + 145, "W", 7, 0, i2cval)
			Case "Filter Gain Current LL"
				i2cval = Filter_Gain_Reg(4, id)
				Set_Val = I2C(id, 254 * 256 + 144, "W", 7, 0, i2cval)
			Case "Filter Freq Current Hi LL"
				i2cval = Filter_Freq_Reg(5, id)
				Set_Val = I2C(id, 254 * 256 + 147, "W", 7, 0, i2cval)
			Case "Filter Gain Current Hi LL"
				i2cval = Filter_Gain_Reg(5, id)
				Set_Val = I2C(id, 254 * 256 + 146, "W", 7, 0, i2cval)
			Case "Filter Freq Voltage"
				i2cval = Filter_Freq_Reg(2, id)
				Set_Val = I2C(id, 254 * 256 + 33, "W", 7, 0, i2cval)
			Case "Filter Gain Voltage"
				i2cval = Filter_Gain_Reg(2, id)
				Set_Val = I2C(id, 254 * 256 + 32, "W", 7, 0, i2cval)
			Case "Filter Freq Voltage Fast"
				i2cval = Filter_Freq_Reg(3, id)
				Set_Val = I2C(id, 254 * 256 + 35, "W", 7, 0, i2cval)
			Case "Filter Gain Voltage Fast"
				i2cval = Filter_Gain_Reg(3, id)
				Set_Val = I2C(id, 254 * 256 + 34, "W", 7, 0, i2cval)
			Case "Test Mode"
				i2cval = 8
				Set_Val = I2C(id, 254 * 256 + 108, "W", 15, 0, i2cval)
			' Writes two values to address 240 in sequence, and the second write replaces the
			' first in the same 16-bit field.
			Case "Test Mode2"
				i2cval = 4167
				Set_Val = I2C(id, 240, "W", 15, 0, i2cval)
				i2cval = 1
				Set_Val = I2C(id, 240, "W", 15, 0, i2cval)
			Case "Test Mode3"
				i2cval = 2 * 4 + 1
				Set_Val = I2C(id, 254 * 256 + 108, "W", 15, 0, i2cval)
			' Writes 0 twice to &HD6. "Lock" writes 1 there, while the EEPROM pair uses &HD5 with
			' 0 twice and 255.
			Case "Unlock"
				i2cval = 0
				Set_Val = I2C(id, &HD6, "W", 7, 0, i2cval)
				i2cval = 0
				Set_Val = I2C(id, &HD6, "W", 7, 0, i2cval)
			Case "Unlock EEPROM"
				i2cval = 0
				Set_Val = I2C(id, &HD5, "W", 7, 0, i2cval)
				i2cval = 0
				Set_Val = I2C(id, &HD5, "W", 7, 0, i2cval)
			Case "Lock"
				i2cval = 1
				Set_Val = I2C(id, &HD6, "W", 7, 0, i2cval)
			Case "Lock EEPROM"
				i2cval = 255
				Set_Val = I2C(id, &HD5, "W", 7, 0, i2cval)
			Case "VIN_Settings"
				' Compliment is called with "R" and the field width, 3 bits here, so the result
				' fits bits 13..11. The expressions 15 - 2 and 11 - 2 evaluate to 13 and 9.
				i2cval = Compliment("R", VIN_Scale_Exponent(id), 3)
				Set_Val = I2C(id, 254 * 256 + 59, "W", 15 - 2, 11, i2cval)
				i2cval = VIN_Scale_Mantissa(id)
				Set_Val = I2C(id, 254 * 256 + 59, "W", 11 - 2, 0, i2cval)
			Case "VIN_Exponent"
				i2cval = Compliment("R", VIN_Exponent(id), 3)
				Set_Val = I2C(id, 254 * 256 + 57, "W", 7 - 2, 3, i2cval)
			Case "VOUT_Set"
				' Stores the mantissa back into the shared VOUT_Command_Mantissa array before
				' writing it. With VOUT_Set = 12 and VOUT_Exponent = -8, the mantissa is 12 * 256
				' = 3072. The exponent goes to bits 2..0 of register 32, which the "vfb..." and
				' "UV_warn" cases later read back.
				VOUT_Command_Mantissa(id) = VOUT_Set(id) / (2 ^ VOUT_Exponent(id))
				i2cval = Compliment("R", VOUT_Exponent(id), 3)
				Set_Val = I2C(id, 32, "W", 2, 0, i2cval)
				i2cval = VOUT_Command_Mantissa(id)
				Set_Val = I2C(id, 33, "W", 11, 0, i2cval)
			Case "VOUT_Settings"
				' The M exponent uses a 3-bit field (13..11) and the L exponent a 5-bit field
				' (15..11). Both mantissas use bits 9..0.
				i2cval = Compliment("R", VOUT_Scale_Exponent_M(id), 3)
				Set_Val = I2C(id, 42, "W", 13, 11, i2cval)
				i2cval = VOUT_Scale_Mantissa_M(id)
				Set_Val = I2C(id, 42, "W", 9, 0, i2cval)
				i2cval = Compliment("R", VOUT_Scale_Exponent_L(id), 5)
				Set_Val = I2C(id, 41, "W", 15, 11, i2cval)
				i2cval = VOUT_Scale_Mantissa_L(id)
				Set_Val = I2C(id, 41, "W", 9, 0, i2cval)
			Case "IIN Sense"
				i2cval = Compliment("R", IIN_Sense_Exponent(id), 5)
				Set_Val = I2C(id, 254 * 256 + 60, "W", 15, 11, i2cval)
				i2cval = IIN_Sense_Mantissa(id)
				Set_Val = I2C(id, 254 * 256 + 60, "W", 9, 0, i2cval)
			Case "IIN Settings"
				i2cval = Compliment("R", IIN_Settings_Exponent(id), 5)
				Set_Val = I2C(id, 254 * 256 + 57, "W", 10, 6, i2cval)
			' Each flag case writes entries 0, 1 and 2 into bits 2..0, 7..6 and 5..3 of one
			' register. "OT FAULT Delay", "Response" and "Retry" write the same three fields of
			' register 80 one at a time.
			Case "VOUTOV Flag"
				i2cval = VOUTOV_F(0, id)
				Set_Val = I2C(id, 65, "W", 2, 0, i2cval)
				i2cval = VOUTOV_F(1, id)
				Set_Val = I2C(id, 65, "W", 7, 6, i2cval)
				i2cval = VOUTOV_F(2, id)
				Set_Val = I2C(id, 65, "W", 5, 3, i2cval)
			Case "VOUTUV Flag"
				i2cval = VOUTUV_F(0, id)
				Set_Val = I2C(id, 69, "W", 2, 0, i2cval)
				i2cval = VOUTUV_F(1, id)
				Set_Val = I2C(id, 69, "W", 7, 6, i2cval)
				i2cval = VOUTUV_F(2, id)
				Set_Val = I2C(id, 69, "W", 5, 3, i2cval)
			Case "OT Flag"
				i2cval = OT_F(0, id)
				Set_Val = I2C(id, 80, "W", 2, 0, i2cval)
				i2cval = OT_F(1, id)
				Set_Val = I2C(id, 80, "W", 7, 6, i2cval)
				i2cval = OT_F(2, id)
				Set_Val = I2C(id, 80, "W", 5, 3, i2cval)
			Case "VINOV Flag"
				i2cval = VINOV_F(0, id)
				Set_Val = I2C(id, 86, "W", 2, 0, i2cval)
				i2cval = VINOV_F(1, id)
				Set_Val = I2C(id, 86, "W", 7, 6, i2cval)
				i2cval = VINOV_F(2, id)
				Set_Val = I2C(id, 86, "W", 5, 3, i2cval)
			Case "VINUV Flag"
				i2cval = VINUV_F(0, id)
				Set_Val = I2C(id, 90, "W", 2, 0, i2cval)
				i2cval = VINUV_F(1, id)
				Set_Val = I2C(id, 90, "W", 7, 6, i2cval)
				i2cval = VINUV_F(2, id)
				Set_Val = I2C(id, 90, "W", 5, 3, i2cval)
			Case "IINOC Flag"
				i2cval = IINOC_F(0, id)
				Set_Val = I2C(id, 92, "W", 2, 0, i2cval)
				i2cval = IINOC_F(1, id)
				Set_Val = I2C(id, 92, "W", 7, 6, i2cval)
				i2cval = IINOC_F(2, id)
				Set_Val = I2C(id, 92, "W", 5, 3, i2cval)
			Case "FOCP Flag"
				' Fast_OCP is called with "R" before FOCP_F and FOCP_F2 are read. The four writes
				' span registers 61 and 0 (plus 65024).
				Fast_OCP(id, "R")
				i2cval = FOCP_F(0, id)
				Set_Val = I2C(id, 254 * 256 + 61, "W", 4, 3, i2cval)
				i2cval = FOCP_F2(0, id)
				Set_Val = I2C(id, 254 * 256 + 0, "W", 7, 6, i2cval)
				i2cval = FOCP_F2(1, id)
				Set_Val = I2C(id, 254 * 256 + 0, "W", 5, 4, i2cval)
				i2cval = FOCP_F(2, id)
				Set_Val = I2C(id, 254 * 256 + 61, "W", 2, 0, i2cval)
			Case "FOVP Flag"
				i2cval = FOVP_F(0, id)
				Set_Val = I2C(id, 254 * 256 + 49, "W", 1, 0, i2cval)
				i2cval = FOVP_F(1, id)
				Set_Val = I2C(id, 254 * 256 + 1, "W", 7, 6, i2cval)
			Case "OLP Flag"
				i2cval = OLP_F(1, id)
				Set_Val = I2C(id, 254 * 256 + 2, "W", 7, 6, i2cval)
			' Four separate bits: entry 0 goes to bit 1 of register 3, and entries 1 to 3 go to
			' bits 0, 2 and 3 of register 2.
			Case "VDDOV Flag"
				i2cval = VDDOV_F(0, id)
				Set_Val = I2C(id, 254 * 256 + 3, "W", 1, 1, i2cval)
				i2cval = VDDOV_F(1, id)
				Set_Val = I2C(id, 254 * 256 + 2, "W", 0, 0, i2cval)
				i2cval = VDDOV_F(2, id)
				Set_Val = I2C(id, 254 * 256 + 2, "W", 2, 2, i2cval)
				i2cval = VDDOV_F(3, id)
				Set_Val = I2C(id, 254 * 256 + 2, "W", 3, 3, i2cval)
			Case "Disable F"
				i2cval = 0
				' Packs eight flags into one byte, bit n from Disable_F(n). If only flags 0 and 3
				' are True, the byte is 1 + 8 = 9.
				For ctr1 = 0 To 7
					ctr2 = IIf(Disable_F(ctr1, id), 1, 0)
					i2cval = i2cval + ctr2 * (2 ^ ctr1)
				Next
				Set_Val = I2C(id, 254 * 256 + 8, "W", 7, 0, i2cval)
			Case "vinovf thresh"
				' Reads the exponent field, bits 13..11, currently in the device, then divides the
				' threshold by 2 to that power to get the 11-bit mantissa. If Compliment returns
				' -2, a threshold of 100 becomes 400. The exponent must already be in the device.
				Set_Val = I2C(id, 85, "R", 13, 11, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				i2cval = VINOVF(id) / (2 ^ ctr1)
				Set_Val = I2C(id, 85, "W", 10, 0, i2cval)
			Case "vinuvf thresh"
				Set_Val = I2C(id, 89, "R", 13, 11, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				i2cval = VINUVF(id) / (2 ^ ctr1)
				Set_Val = I2C(id, 89, "W", 10, 0, i2cval)
			Case "vinuvf hyst"
				' The hysteresis is scaled with register 89's exponent, and then the threshold
				' mantissa already in bits 10..0 is subtracted. For example, 500 - 450 writes 50,
				' so "vinuvf thresh" should be written first.
				Set_Val = I2C(id, 89, "R", 13, 11, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				ctr2 = VINUVF_hyst(id) / (2 ^ ctr1)
				Set_Val = I2C(id, 89, "R", 10, 0, i2cval)
				i2cval = ctr2 - i2cval
				Set_Val = I2C(id, 254 * 256 + 81, "W", 7, 0, i2cval)
			Case "vinuvw thresh"
				Set_Val = I2C(id, 88, "R", 13, 11, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				i2cval = VINUVW(id) / (2 ^ ctr1)
				Set_Val = I2C(id, 88, "W", 10, 0, i2cval)
			Case "vinon thresh"
				Set_Val = I2C(id, 53, "R", 13, 11, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				i2cval = VINON(id) / (2 ^ ctr1)
				Set_Val = I2C(id, 53, "W", 10, 0, i2cval)
			Case "vinoff thresh"
				Set_Val = I2C(id, 54, "R", 13, 11, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				i2cval = VINOFF(id) / (2 ^ ctr1)
				Set_Val = I2C(id, 54, "W", 10, 0, i2cval)
			Case "HIline thresh"
				' HL_Line's result is clamped to 255 to fit the 8-bit field.
				i2cval = HL_Line(HILine(id), id, "R")
				i2cval = IIf(i2cval > 255, 255, i2cval)
				Set_Val = I2C(id, 254 * 256 + 53, "W", 7, 0, i2cval)
			Case "LOline thresh"
				i2cval = HL_Line(LOLine(id), id, "R")
				i2cval = IIf(i2cval > 255, 255, i2cval)
				Set_Val = I2C(id, 254 * 256 + 54, "W", 7, 0, i2cval)
			Case "SHIline thresh"
				i2cval = SHL_Line(SHILine(id), id, "R")
				' Clamped at 2047 before the write into bits 11..0.
				If i2cval > 2047 Then i2cval = 2047
				Set_Val = I2C(id, 254 * 256 + 75, "W", 11, 0, i2cval)
			Case "SLOline thresh"
				' The written value is computed from the difference SHILine - SLOLine, not from
				' SLOLine alone, then clamped to 255.
				i2cval = SHL_Line((SHILine(id) - SLOLine(id)), id, "R")
				i2cval = IIf(i2cval > 255, 255, i2cval)
				Set_Val = I2C(id, 254 * 256 + 77, "W", 7, 0, i2cval)
			Case "Vin Max Period"
				i2cval = VINMaxP(id)
				Set_Val = I2C(id, 254 * 256 + 40, "W", 7, 0, i2cval)
			Case "Vin Min Period"
				i2cval = VINMinP(id)
				Set_Val = I2C(id, 254 * 256 + 39, "W", 7, 0, i2cval)
			Case "SS Start"
				i2cval = SSS(id)
				Set_Val = I2C(id, 254 * 256 + 45, "W", 5, 3, i2cval)
			Case "SS Time"
				i2cval = SST(id)
				Set_Val = I2C(id, 254 * 256 + 45, "W", 2, 0, i2cval)
			Case "INR Start"
				i2cval = INRS(id)
				Set_Val = I2C(id, 254 * 256 + 46, "W", 2, 0, i2cval)
			Case "SS Loop"
				i2cval = SSL(id)
				Set_Val = I2C(id, 254 * 256 + 36, "W", 1, 1, i2cval)
			Case "vfbaovf thresh"
				' All the "vfb..." and "UV_warn" cases take their exponent from bits 2..0 of
				' register 32, the field "VOUT_Set" writes. The mantissa goes to registers 64, 66,
				' 67 and 68.
				Set_Val = I2C(id, 32, "R", 2, 0, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				i2cval = VFBAOVF(id) / (2 ^ ctr1)
				Set_Val = I2C(id, 64, "W", 10, 0, i2cval)
			Case "vfbaovf hyst"
				Set_Val = I2C(id, 32, "R", 2, 0, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				' The value written is the fault threshold minus the hysteresis, scaled by the
				' same exponent. Address 65104 is 254 * 256 + 80.
				i2cval = (VFBAOVF(id) - VFBAOVF_hys(id)) / (2 ^ ctr1)
				Set_Val = I2C(id, 65104, "W", 7, 0, i2cval)
			Case "vfbaovw thresh"
				Set_Val = I2C(id, 32, "R", 2, 0, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				i2cval = VFBAOVW(id) / (2 ^ ctr1)
				Set_Val = I2C(id, 66, "W", 10, 0, i2cval)
			Case "vfbuvf thresh"
				Set_Val = I2C(id, 32, "R", 2, 0, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				i2cval = VFBUVF(id) / (2 ^ ctr1)
				Set_Val = I2C(id, 68, "W", 10, 0, i2cval)
			Case "UV_warn thresh"
				Set_Val = I2C(id, 32, "R", 2, 0, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				i2cval = UVWarn(id) / (2 ^ ctr1)
				Set_Val = I2C(id, 67, "W", 10, 0, i2cval)
			Case "vfbfovr thresh"
				' The setting is scaled by Board(4) / (Board(4) + Board(3)), has 1 subtracted, and
				' is multiplied by the constant. With a ratio of 1/200 and VFBFOVR = 250, that
				' gives 0.25 * 260.16 = 65. Results are clamped only from above, at &H7F, to fit
				' bits 6..0.
				ctr1 = ((VFBFOVR(id) * Board(4, id) / (Board(4, id) + Board(3, id))) - 1) * 260.1626016260163
				i2cval = IIf(ctr1 > &H7F, &H7F, ctr1)
				Set_Val = I2C(id, 254 * 256 + 47, "W", 6, 0, i2cval)
			Case "vfbfovf thresh"
				ctr1 = ((VFBFOVF(id) * Board(4, id) / (Board(4, id) + Board(3, id))) - 1) * 260.1626016260163
				i2cval = IIf(ctr1 > &H7F, &H7F, ctr1)
				Set_Val = I2C(id, 254 * 256 + 48, "W", 6, 0, i2cval)
			Case "CS Range"
				i2cval = IIf(CS_Range_Reg(id) = 1, 0, 1)
				Set_Val = I2C(id, 254 * 256 + 62, "W", 1, 1, i2cval)
			Case "csaocf thresh"
				' Uses a 5-bit exponent in bits 15..11 and divides by (2 ^ exponent) * Sqrt(2),
				' since ^ binds tighter than *. With exponent 0, a setting of 10 gives 10 / 1.414,
				' which rounds to 7.
				Set_Val = I2C(id, 91, "R", 15, 11, i2cval)
				ctr1 = Compliment("G", i2cval, 5)
				i2cval = CSAOCPF(id) / (2 ^ ctr1 * Sqrt(2))
				Set_Val = I2C(id, 91, "W", 10, 0, i2cval)
			Case "csaocw thresh"
				Set_Val = I2C(id, 93, "R", 15, 11, i2cval)
				ctr1 = Compliment("G", i2cval, 5)
				i2cval = CSAOCPW(id) / (2 ^ ctr1 * Sqrt(2))
				Set_Val = I2C(id, 93, "W", 10, 0, i2cval)
			Case "csfocf thresh"
				i2cval = CSFOCPF_reg(id)
				Set_Val = I2C(id, 254 * 256 + 62, "W", 6, 5, i2cval)
			Case "PGOOD IP"
				i2cval = 0
				' Inverted packing: an entry equal to 1 leaves its bit 0, and any other value sets
				' it. If all eight entries are 1, the byte is 0.
				For ctr1 = 0 To 7
					ctr2 = IIf((PGOOD_IP(ctr1, id) = 1), 0, 1)
					i2cval = i2cval + ctr2 * (2 ^ ctr1)
				Next
				Set_Val = I2C(id, 254 * 256 + 10, "W", 7, 0, i2cval)
			Case "ACOK IP"
				i2cval = 0
				For ctr1 = 0 To 7
					ctr2 = IIf((ACOK_IP(ctr1, id) = 1), 0, 1)
					i2cval = i2cval + ctr2 * (2 ^ ctr1)
				Next
				Set_Val = I2C(id, 254 * 256 + 11, "W", 7, 0, i2cval)
			Case "PGOOD Deb"
				' The same value is written twice, into bits 1..0 and 3..2 of register 5. "ACOK
				' Deb" does the same with bits 5..4 and 7..6.
				i2cval = PGOOD_Deb(id)
				Set_Val = I2C(id, 254 * 256 + 5, "W", 1, 0, i2cval)
				Set_Val = I2C(id, 254 * 256 + 5, "W", 3, 2, i2cval)
			Case "ACOK Deb"
				i2cval = ACOK_Deb(id)
				Set_Val = I2C(id, 254 * 256 + 5, "W", 5, 4, i2cval)
				Set_Val = I2C(id, 254 * 256 + 5, "W", 7, 6, i2cval)
			Case "PSON Del"
				i2cval = PSON_Del(id)
				Set_Val = I2C(id, 254 * 256 + 6, "W", 3, 2, i2cval)
			Case "PSOFF Del"
				i2cval = PSOFF_Del(id)
				Set_Val = I2C(id, 254 * 256 + 6, "W", 1, 0, i2cval)
			Case "RUR"
				i2cval = RUR(id)
				Set_Val = I2C(id, 254 * 256 + 58, "W", 2, 0, i2cval)
			Case "PSON Pol"
				i2cval = IIf((PSON_Pol(id) = 1), 0, 1)
				Set_Val = I2C(id, 2, "W", 1, 1, i2cval)
			Case "PSON SWS"
				i2cval = PSON_SWS(id)
				Set_Val = I2C(id, 1, "W", 7, 7, i2cval)
			Case "PSON Type"
				' After the type goes to bits 3..2, a constant 1 is written to bit 4 of the same
				' register.
				i2cval = PSON_Type(id)
				Set_Val = I2C(id, 2, "W", 3, 2, i2cval)
				i2cval = 1
				Set_Val = I2C(id, 2, "W", 4, 4, i2cval)
			Case "PIN Settings"
				i2cval = Compliment("R", PIN_Settings_Exponent(id), 3)
				Set_Val = I2C(id, 254 * 256 + 57, "W", 2, 0, i2cval)
			Case "pinopw thresh"
				' Takes its exponent from bits 2..0 of register 57, which "PIN Settings" writes,
				' so that case should run first.
				Set_Val = I2C(id, 254 * 256 + 57, "R", 2, 0, i2cval)
				ctr1 = Compliment("G", i2cval, 3)
				i2cval = PINOPW(id) / (2 ^ ctr1)
				Set_Val = I2C(id, 107, "W", 10, 0, i2cval)
			Case "low p thresh"
				' Low_Pow_Th's result is clamped to 0..255. The hysteresis case uses the
				' difference Low_P_thresh_hyst - Low_P_thresh before the same clamp.
				i2cval = Low_Pow_Th(Low_P_thresh(id), id, "R")
				If i2cval > 255 Then i2cval = 255
				If i2cval < 0 Then i2cval = 0
				Set_Val = I2C(id, 254 * 256 + 50, "W", 7, 0, i2cval)
			Case "low p thresh hyst"
				i2cval = Low_Pow_Th(Low_P_thresh_hyst(id) - Low_P_thresh(id), id, "R")
				If i2cval > 255 Then i2cval = 255
				If i2cval < 0 Then i2cval = 0
				Set_Val = I2C(id, 254 * 256 + 78, "W", 7, 0, i2cval)
			Case "Fast Loop Settings"
				' Register 36 packs FLS_ED at bit 0, SS Loop at bit 1, delay at bits 4..2 and
				' threshold at bits 6..5.
				i2cval = FLS_ED(id)
				Set_Val = I2C(id, 254 * 256 + 36, "W", 0, 0, i2cval)
				i2cval = FLS_Delay(id)
				Set_Val = I2C(id, 254 * 256 + 36, "W", 4, 2, i2cval)
				i2cval = FLS_Thresh(id)
				Set_Val = I2C(id, 254 * 256 + 36, "W", 6, 5, i2cval)
			Case "RTD G Trim"
				' Negative trims become 127 - value, so -5 is written as 132. Zero and positive
				' values are written as they are.
				i2cval = IIf((RTDG_Trim(id) >= 0), RTDG_Trim(id), 127 - RTDG_Trim(id))
				Set_Val = I2C(id, 254 * 256 + 24, "W", 7, 0, i2cval)
			Case "RTD O Trim"
				' Negative offsets become 511 - value, so -3 gives 514. The low byte, 514 And 255
				' = 2, goes to register 23. (514 And 3840) / 256 = 2 goes to bits 1..0 of register
				' 22.
				i2cval = IIf((RTDO_Trim(id) >= 0), RTDO_Trim(id), 511 - RTDO_Trim(id))
				ctr1 = i2cval
				i2cval = ctr1 And 255
				Set_Val = I2C(id, 254 * 256 + 23, "W", 7, 0, i2cval)
				i2cval = (ctr1 And 3840) / 256
				Set_Val = I2C(id, 254 * 256 + 22, "W", 1, 0, i2cval)
			Case "VFB G Trim"
				i2cval = IIf((VFBG_Trim(id) >= 0), VFBG_Trim(id), 127 - VFBG_Trim(id))
				Set_Val = I2C(id, 254 * 256 + 65, "W", 7, 0, i2cval)
			Case "VAC G Trim"
				i2cval = IIf((VACG_Trim(id) >= 0), VACG_Trim(id), 127 - VACG_Trim(id))
				Set_Val = I2C(id, 254 * 256 + 64, "W", 7, 0, i2cval)
			Case "VAC O Trim"
				i2cval = VACO_Trim(id)
				Set_Val = I2C(id, 254 * 256 + 83, "W", 7, 0, i2cval)
			Case "CS G Trim"
				i2cval = IIf((CSG_Trim(id) >= 0), CSG_Trim(id), 127 - CSG_Trim(id))
				Set_Val = I2C(id, 254 * 256 + 66, "W", 7, 0, i2cval)
				' "CS G Trim" writes two gains using the same negative mapping, to registers 66
				' and 126.
				i2cval = IIf((CSG2_Trim(id) >= 0), CSG2_Trim(id), 127 - CSG2_Trim(id))
				Set_Val = I2C(id, 254 * 256 + 126, "W", 7, 0, i2cval)
			Case "CS O Trim"
				i2cval = CSO_Trim(id)
				Set_Val = I2C(id, 254 * 256 + 127, "W", 7, 0, i2cval)
			Case "PIN G Trim"
				i2cval = IIf((PING_Trim(id) >= 0), PING_Trim(id), 127 - PING_Trim(id))
				Set_Val = I2C(id, 254 * 256 + 52, "W", 7, 0, i2cval)
			Case "PIN O Trim"
				i2cval = IIf((PINO_Trim(id) >= 0), PINO_Trim(id), 127 - PINO_Trim(id))
				Set_Val = I2C(id, 254 * 256 + 51, "W", 7, 0, i2cval)
			Case "PIN2 G Trim"
				i2cval = IIf((PIN2G_Trim(id) >= 0), PIN2G_Trim(id), 127 - PIN2G_Trim(id))
				Set_Val = I2C(id, 254 * 256 + 143, "W", 7, 0, i2cval)
			Case "PIN2 O Trim"
				i2cval = IIf((PIN2O_Trim(id) >= 0), PIN2O_Trim(id), 127 - PIN2O_Trim(id))
				Set_Val = I2C(id, 254 * 256 + 142, "W", 7, 0, i2cval)
			Case "Smart volt"
				i2cval = Smart_voltage_e(id)
				Set_Val = I2C(id, 254 * 256 + 79, "W", 2, 2, i2cval)
			Case "VOSH thresh"
				i2cval = SHL_Line2(VOSH(id), id, "R")
				Set_Val = I2C(id, 254 * 256 + 74, "W", 10, 0, i2cval)
			Case "VOHH thresh"
				i2cval = SHL_Line2(VOHH(id), id, "R")
				Set_Val = I2C(id, 254 * 256 + 73, "W", 10, 0, i2cval)
			Case "VOHL thresh"
				i2cval = SHL_Line2(VOHL(id), id, "R")
				Set_Val = I2C(id, 254 * 256 + 72, "W", 10, 0, i2cval)
			Case "VOLH thresh"
				i2cval = SHL_Line2(VOLH(id), id, "R")
				Set_Val = I2C(id, 254 * 256 + 71, "W", 10, 0, i2cval)
			Case "VOLL thresh"
				i2cval = SHL_Line2(VOLL(id), id, "R")
				Set_Val = I2C(id, 254 * 256 + 70, "W", 10, 0, i2cval)
			Case "VOP1 thresh"
				' Unlike "low p thresh", the VOP results are not clamped before the 12-bit write.
				i2cval = Low_Pow_Th(VOP1(id), id, "R")
				Set_Val = I2C(id, 254 * 256 + 68, "W", 11, 0, i2cval)
			Case "VOP2 thresh"
				i2cval = Low_Pow_Th(VOP2(id), id, "R")
				Set_Val = I2C(id, 254 * 256 + 69, "W", 11, 0, i2cval)
			Case "SyncE"
				i2cval = IIf(SyncE(id), 1, 0)
				Set_Val = I2C(id, 254 * 256 + 79, "W", 1, 1, i2cval)
			Case "SyncFreqDiv"
				i2cval = SyncFreqDiv(id)
				Set_Val = I2C(id, 254 * 256 + 30, "W", 1, 0, i2cval)
			Case "SyncDel"
				' Uses the same 1000 / 40 scaling as the output edge timings, so 0.2 becomes 5.
				i2cval = SyncDel(id) * 1000 / 40
				Set_Val = I2C(id, 254 * 256 + 76, "W", 11, 0, i2cval)
			Case "Phase_Shed"
				i2cval = Phase_Shed(id)
				Set_Val = I2C(id, 254 * 256 + 79, "W", 4, 4, i2cval)
			Case "Factory"
				Set_Val = I2C(id, 18, "S", 7, 0, i2cval)
			Case "AC Loss"
				i2cval = AC_Loss(id)
				Set_Val = I2C(id, 254 * 256 + 46, "W", 4, 3, i2cval)
			Case "I Feed Foward"
				i2cval = FF_E(id)
				Set_Val = I2C(id, 254 * 256 + 79, "W", 6, 6, i2cval)
			Case "OT FAULT"
				i2cval = OT_FAULT(id)
				Set_Val = I2C(id, 254 * 256 + 25, "W", 7, 0, i2cval)
			Case "OT WARN"
				i2cval = OT_WARN(id)
				Set_Val = I2C(id, 254 * 256 + 26, "W", 7, 0, i2cval)
			Case "OT FAULT Response"
				i2cval = OT_RES(id)
				Set_Val = I2C(id, 80, "W", 7, 6, i2cval)
			Case "OT FAULT Retry"
				i2cval = OT_RETRY(id)
				Set_Val = I2C(id, 80, "W", 5, 3, i2cval)
			Case "OT FAULT Delay"
				i2cval = OT_DELAY(id)
				Set_Val = I2C(id, 80, "W", 2, 0, i2cval)

		End Select

	End Function

End Module
