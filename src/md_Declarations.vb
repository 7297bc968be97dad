''' <summary>
''' Holds the program-wide state as public module fields, so any code in the project reads and
''' writes the same arrays. Most per-device arrays end in a dimension bounded by 63, which gives 64
''' device slots, 0 to 63. The leading dimensions select a register, bit, setting or row within a
''' slot. The bound constants size several arrays at once, so changing one resizes every array
''' declared with it. Fields start at zero, False or Nothing until other code fills them, so readers
''' must not assume a slot has been loaded.
''' </summary>
Module md_Declarations
#Region "Declarations_Declarations"
#Region "Aardvark Interactions"
    Public No_of_Aardvark As Int64
    Public Scan As Boolean

    ''' <summary>
    ''' VB array bounds are upper indices, not counts, so this holds eight entries, 0 to 7, the same
    ''' as the rows of Ardvk_Handle_Ary.
    ''' </summary>
    Public Aardvark_Ary(7) As UInt16

    ''' <summary>
    ''' This array has eight rows of two columns, so the column index must be 0 or 1.
    ''' </summary>
    Public Ardvk_Handle_Ary(7, 1) As Integer
    Public Num_Dev As Integer
    Public Num_Dev_SUP As Integer

    Public Aardvk_Setup_Flag As Boolean
    Public Simulation_Mode As Boolean
#End Region

#Region "Device_Declarations"
    Public Global_ID As Integer
    Public Selected_ID As Integer
    Public First_Board As Boolean
    Public Temp_id As Integer
    Public Temp_reg_pointer As Integer
    Public Temp_rw As String
    Public Temp_high_bit As Integer
    Public Temp_low_bit As Integer
    Public Temp_data As Integer
    Public Attempts As Integer

#Region "Device_Type"
    ''' <summary>
    ''' This is an upper bound, giving 512 register indices, 0 to 511. Raising it also grows Reg,
    ''' Reg_Value, Reg_PWM and both EEPROM_GUI arrays.
    ''' </summary>
    Public Const Max_Reg_Val As Integer = 511
    ''' <summary>
    ''' This bound gives Board and Board_Name 21 rows, 0 to 20. SHL_Line and SHL_Line2 read rows 1
    ''' and 2 of Board for a slot.
    ''' </summary>
    Public Const Max_Board_Val As Integer = 20
    Public Dev_Type As String
#End Region

    ''' <summary>
    ''' Each of the 64 device slots gets four columns, 0 to 3. The other per-device arrays use the
    ''' same slot index as their last dimension.
    ''' </summary>
    Public Device_Address(63, 3) As Integer
    Public Device_Address_Temp(7, 10) As Integer
    Public Load_Board_47(63) As Boolean
    ''' <summary>
    ''' Reg has no As clause, so every element is Object and accepts any value. It is not indexed by
    ''' device slot; each of the 512 register rows has five columns, 0 to 4.
    ''' </summary>
    Public Reg(Max_Reg_Val, 4)
    Public Const Dev_Reg As Integer = 154
    Public Const Dev_Reg_Val As Integer = 32
    ''' <summary>
    ''' This value equals the 1.6 literal written into the md_Conversion scaling formulas, but those
    ''' formulas do not read this constant. Editing it leaves their results unchanged.
    ''' </summary>
    Public Const ADC_V_Range As Double = 1.6
    Public Const ADC_C_Range As Integer = 256
    Public Const CS2_C_Range As Integer = 2458
    ''' <summary>
    ''' DR_Val keeps 51 entries per slot, 0 to 50, which is one more than this value.
    ''' </summary>
    Public Const AVG As Integer = 50
    ''' <summary>
    ''' The bound 16 gives 17 entries, 0 to 16.
    ''' </summary>
    Public bit_var(16) As Integer
    Public Reg_Value(Max_Reg_Val, 63) As Integer
    Public Reg_PWM(Max_Reg_Val, 63) As Integer
    ''' <summary>
    ''' These values are Single, so they carry about seven significant digits. Row 2 is a divisor in
    ''' the "G" scaling, so a zero there for a slot makes that result non-finite.
    ''' </summary>
    Public Board(Max_Board_Val, 63) As Single
    Public Board_Name(Max_Board_Val, 1) As String
    Public First_Flag(63) As String
    Public Previous_Flag(63) As String
    ''' <summary>
    ''' Each of Flags1 to Flags5 has nine rows per slot, 0 to 8.
    ''' </summary>
    Public Flags1(8, 63) As Integer
    Public Flags2(8, 63) As Integer
    Public Flags3(8, 63) As Integer
    Public Flags4(8, 63) As Integer
    Public Flags5(8, 63) As Integer
    ''' <summary>
    ''' This gives sixteen rows per slot, 0 to 15.
    ''' </summary>
    Public Status_Word(15, 63) As Integer
    ''' <summary>
    ''' Flags_Name and the first dimension of Flags both end at 27, so they share a 28-entry index
    ''' range.
    ''' </summary>
    Public Flags_Name(27) As String
    Public Flags(27, 63) As Integer
    Public FlagsType(63) As Integer
    Public Fault_Flags(19, 63) As Integer
    ''' <summary>
    ''' Each _Nom array below has three rows, 0 to 2, for every device slot.
    ''' </summary>
    Public IPV_Nom(2, 63) As Single
    Public IPI_Nom(2, 63) As Single
    Public IPP_Nom(2, 63) As Single
    Public OPV_Nom(2, 63) As Single
    Public OPI_Nom(2, 63) As Single
    Public OPP_Nom(2, 63) As Single
    Public VS1_Nom(2, 63) As Single
    Public VS2_Nom(2, 63) As Single
    Public Temp_Nom(2, 63) As Single
    Public SB_Nom(2, 63) As Single
    Public Mod_Nom(2, 63) As Single
    Public Freq_Nom(2, 63) As Single
    Public Period_Nom(2, 63) As Single
    Public IPV_Val(63) As Single
    Public IPI_Val(63) As Single
    Public IPP_Val(63) As Single
    Public OPV_Val(63) As Single
    Public OPI_Val(63) As Single
    Public CS2_Reg(63) As Integer
    Public OPP_Val(63) As Single
    Public VS1_Val(63) As Single
    Public VS2_Val(63) As Single
    Public Temp_Val(63) As Single
    Public SB_Val(63) As Single
    Public Mod_Val(63) As Single
    Public IPFreq_Val(63) As Single
    Public DR_Val(50, 63) As Single
    Public DR_Avg_Val(63) As Single
    Public SwitchFreq_Val(63) As Single
    Public SwitchFreq_Reg(63) As Integer
    Public AuxFreq_Val(63) As Single
    Public AuxFreq_Reg(63) As Integer
    Public IPPeriod_val(63) As Single
    Public VS2Trim(63) As Integer
    Public VS1Trim(63) As Integer
    Public VS3Trim(63) As Integer
    Public OVS(63) As Integer
    Public VS3OVPLimit(63) As Integer
    Public VS1OVPLimit(63) As Integer
    Public VS1UVPLimit(63) As Integer
    Public VS3OVPDebounce(63) As Integer
    Public VS1OVPDebounce(63) As Integer
    ''' <summary>
    ''' Most _F arrays have three rows per slot. VDDOV_F has four and FOCP_F2 has two, so loops over
    ''' these rows cannot share one bound.
    ''' </summary>
    Public VS3OVP_F(2, 63) As Integer
    Public Reverse_Voltage_F(2, 63) As Integer
    Public VS1OVP_F(2, 63) As Integer
    Public VS1UVP_F(2, 63) As Integer
    Public CS1FOCP_F(2, 63) As Integer
    Public CS1AOCP_F(2, 63) As Integer
    Public CS2AOCP_F(2, 63) As Integer
    Public Share_F(2, 63) As Integer
    Public Flagin_F(2, 63) As Integer
    Public OTP_F(2, 63) As Integer
    Public Voltage_Sense_F(2, 63) As Integer
    Public ACSNS_F(2, 63) As Integer
    Public VDDVCORE_F(2, 63) As Integer
    Public PSRE(63) As Integer
    Public Disable_F(7, 63) As Boolean
    Public Flag_SD(63) As Boolean
    ''' <summary>
    ''' These filter arrays and the OUT*_T and OUT*_X arrays have two rows per slot, 0 and 1.
    ''' </summary>
    Public ZeroFreq(1, 63) As Single
    Public PoleFreq(1, 63) As Single
    Public HFGain(1, 63) As Single
    Public LFGain(1, 63) As Single
    Public Full_Bridge(63) As Boolean
    Public OUTA_T(1, 63) As Single
    Public OUTB_T(1, 63) As Single
    Public OUTC_T(1, 63) As Single
    Public OUTD_T(1, 63) As Single
    Public SR1_T(1, 63) As Single
    Public SR2_T(1, 63) As Single
    Public OUTAUX_T(1, 63) As Single
    Public OUTA_X(1, 63) As Single
    Public OUTB_X(1, 63) As Single
    Public OUTC_X(1, 63) As Single
    Public OUTD_X(1, 63) As Single
    Public SR1_X(1, 63) As Single
    Public SR2_X(1, 63) As Single
    Public OUTAUX_X(1, 63) As Single
    Public ModH(2, 63) As Single
    Public ModL(2, 63) As Single
    ''' <summary>
    ''' ModE and ModS have fourteen rows, 0 to 13, per slot, matching the first dimension of DT.
    ''' </summary>
    Public ModE(13, 63) As Boolean
    Public ModS(13, 63) As Boolean
    ''' <summary>
    ''' DT has three dimensions, indexed as DT(row 0 to 13, column 0 or 1, slot).
    ''' </summary>
    Public DT(13, 1, 63) As Integer
    Public PWMD(6, 63) As Boolean
    Public DTThresh(63) As Integer
    Public PulseSkip(63) As Boolean
    Public RegAux(63) As Boolean
    Public Freq_Dith(63) As Boolean
    Public Freq_Dith_time(63) As Integer
    Public Smart_freq_T(63) As Integer
    Public Min_ON(63) As Integer
    Public Min_OFF(63) As Integer
    Public Ibal_Enable(63) As Boolean
    Public Ibal_Gain(63) As Integer
    Public SyncE(63) As Boolean
    Public SyncFreqDiv(63) As Integer
    Public SyncDel(63) As Single
    Public Smart_freq_E(63) As Boolean
    Public CS1_F_Bypass(63) As Boolean
    Public CS1_F_Blanking(63) As Integer
    Public CS1_F_Debounce(63) As Integer
    Public CS1_F_Timeout(63) As Integer
    Public CS1Trim(63) As Integer
    Public CS1_A_OCP(63) As Integer
    Public VSB_Enable(63) As Boolean
    Public VSB_Blanking(63) As Integer
    Public VSB_Gain(63) As Integer
    Public VSB_SR_Enable(63) As Boolean
    Public Flagin_Pol(63) As Integer
    Public Load_Line_Val(63) As Integer
    Public Load_Line_E(63) As Integer
    Public CS2_Nom(1, 63) As Integer
    Public CS2_O_Trim(63) As Integer
    Public CS2_DO_Trim(63) As Integer
    Public CS2_G_Trim(63) As Integer
    Public CS2_A_OCP(63) As Integer
    Public CS2_A_Debounce(63) As Integer
    Public LLM(63) As Integer
    Public LLMD(4, 63) As Integer
    Public Constant_Current_E(63) As Integer
    Public ORFET_A_Thresh(63) As Integer
    Public ORFET_F_Deb(63) As Integer
    Public ORFET_F_E(63) As Integer
    Public ORFET_F_Thresh(63) As Integer
    Public ORFET_E_Thresh(63) As Integer
    Public Gate_Pol(63) As Integer
    Public Share_Sense(63) As Integer
    Public Share_Type(63) As Integer
    Public Share_Gain(63) As Integer
    Public Share_MSD(63) As Integer
    Public Share_PS(63) As Integer
    Public PSON_Delay(63) As Integer
    Public RTD_Trim(63) As Integer
    Public OTP_Thresh(63) As Integer
    Public SSRR(63) As Integer
    Public SSTRR(63) As Integer
    Public SSFS(63) As Integer
    Public SRSSE(63) As Integer
    Public SRSSA(63) As Integer
    Public PGD(63) As Integer
    Public PGN(63) As Integer
    Public ILIM_Sense(63) As Integer
    Public Topo(63) As Integer
    ''' <summary>
    ''' The four Filter_ arrays each give six entries per slot, 0 to 5. The Freq and Gain arrays are
    ''' Single, while the _Reg arrays hold Integer values.
    ''' </summary>
    Public Filter_Freq(5, 63) As Single
    Public Filter_Gain(5, 63) As Single
    Public Filter_Freq_Reg(5, 63) As Integer
    Public Filter_Gain_Reg(5, 63) As Integer
    Public FLS_ED(63) As Integer
    Public FLS_Delay(63) As Integer
    Public FLS_Thresh(63) As Integer
    Public FF_E(63) As Integer
    Public VIN_Exponent(63) As Single
    Public VIN_Scale_Exponent(63) As Single
    Public VIN_Scale_Mantissa(63) As Single
    Public VOUT_Exponent(63) As Single
    Public VOUT_Scale_Exponent_M(63) As Single
    Public VOUT_Scale_Mantissa_M(63) As Single
    Public VOUT_Command_Mantissa(63) As Single
    Public VOUT_Scale_Exponent_L(63) As Single
    Public VOUT_Scale_Mantissa_L(63) As Single
    Public VOUT_Set(63) As Single
    Public IIN_Sense_Exponent(63) As Single
    Public IIN_Sense_Mantissa(63) As Single
    Public IIN_Settings_Exponent(63) As Single
    Public VOUTOV_F(2, 63) As Integer
    Public VOUTUV_F(2, 63) As Integer
    Public OT_F(2, 63) As Integer
    Public VINOV_F(2, 63) As Integer
    Public VINUV_F(2, 63) As Integer
    Public IINOC_F(2, 63) As Integer
    Public FOCP_F(2, 63) As Integer
    Public FOCP_F2(1, 63) As Integer
    Public FOVP_F(2, 63) As Integer
    Public OLP_F(2, 63) As Integer
    Public VDDOV_F(3, 63) As Integer
    ''' <summary>
    ''' This array holds 512 × 14 × 64 = 458,752 Integers, about 1.8 MB, allocated up front.
    ''' EEPROM_GUI_Pri has the same shape as Boolean.
    ''' </summary>
    Public EEPROM_GUI_Val(Max_Reg_Val, 13, 63) As Integer
    Public EEPROM_GUI_Pri(Max_Reg_Val, 13, 63) As Boolean
    Public VINOVF(63) As Single
    Public VINOVW(63) As Single
    Public VINON(63) As Single
    Public VINOFF(63) As Single
    Public VINUVF(63) As Single
    Public VINUVF_hyst(63) As Single
    Public VINUVF_max(63) As Single
    Public AC_Loss(63) As Integer
    Public VINUVW(63) As Single
    Public HILine(63) As Single
    Public LOLine(63) As Single
    Public SHILine(63) As Single
    Public SLOLine(63) As Single
    Public VINMaxP(63) As Single
    Public VINMinP(63) As Single
    Public SSS(63) As Integer
    Public SST(63) As Integer
    Public INRS(63) As Integer
    Public SSL(63) As Integer
    Public VFBAOVF(63) As Single
    Public VFBAOVF_hys(63) As Single
    Public VFBAOVF_min(63) As Single
    Public VFBFOVR(63) As Single
    Public VFBAOVW(63) As Single
    Public VFBFOVF(63) As Single
    Public VFBUVF(63) As Single
    Public UVWarn(63) As Single
    Public CS_Range_Val(63) As Single
    Public CS_Range_Reg(63) As Single
    Public CSAOCPF(63) As Single
    Public CSAOCPW(63) As Single
    Public CSFOCPF(63) As Single
    Public CSFOCPF_reg(63) As Integer
    Public PGOOD_IP(7, 63) As Integer
    Public ACOK_IP(7, 63) As Integer
    Public PGOOD_Deb(63) As Integer
    Public ACOK_Deb(63) As Integer
    Public RUR(63) As Integer
    Public PSON_Del(63) As Integer
    Public PSOFF_Del(63) As Integer
    Public PSON_Pol(63) As Integer
    Public PSON_SWS(63) As Integer
    Public PSON_Type(63) As Integer
    Public PIN_Settings_Exponent(63) As Single
    Public PINOPW(63) As Single
    Public Low_P_thresh(63) As Single
    Public Low_P_thresh_hyst(63) As Single
    Public Phase_Shed(63) As Integer
    Public CSG_Trim(63) As Integer
    Public CSG2_Trim(63) As Integer
    Public CSO_Trim(63) As Integer
    Public VFBG_Trim(63) As Integer
    Public VACG_Trim(63) As Integer
    Public VACO_Trim(63) As Integer
    Public PING_Trim(63) As Integer
    Public PINO_Trim(63) As Integer
    Public PIN2G_Trim(63) As Integer
    Public PIN2O_Trim(63) As Integer
    Public RTDG_Trim(63) As Integer
    Public RTDO_Trim(63) As Integer
    Public Unlock(63) As Boolean
    Public Smart_voltage_e(63) As Integer
    Public VOLL(63) As Integer
    Public VOLH(63) As Integer
    Public VOHL(63) As Integer
    Public VOHH(63) As Integer
    Public VOSH(63) As Integer
    Public VOP1(63) As Integer
    Public VOP2(63) As Integer
    Public OT_FAULT(63) As Integer
    Public OT_WARN(63) As Integer
    Public OT_RES(63) As Integer
    Public OT_RETRY(63) As Integer
    Public OT_DELAY(63) As Integer
    ''' <summary>
    ''' In VB.NET the As clause applies to every name in the list, so DB and DBR are both Boolean.
    ''' </summary>
    Public DB, DBR As Boolean
    ''' <summary>
    ''' This is the only field given an explicit initial value. The 0 is the same value an
    ''' uninitialised Integer field would have.
    ''' </summary>
    Public form_cancel As Integer = 0
    Public Other_Window As Boolean
#End Region

#Region "Filter_Factors"
#Region "HF_Gain"
#End Region

#Region "LF_Gain"
#End Region

#Region "Pole_Freq"
#End Region

#Region "Zero_Freq"
#End Region
#End Region

#Region "Faults"
#End Region

#Region "Spy"
    ''' <summary>
    ''' This starts as False, like every other Boolean field in the module.
    ''' </summary>
    Public Spy_Pause As Boolean
#End Region

#End Region
End Module
