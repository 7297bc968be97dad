' Fills the per-Name slots of a set of shared PWM configuration arrays with fixed presets, then
' hands off to Win_Setup. Topology_Settings uses Board(23, Name) to pick one of five cases, and
' for cases 0 and 1 uses Board(24, Name) to pick between two variants. When a case matches, its
' branch writes the same group of slots: the Full_Bridge flag, ModH(1) and ModL(1), the switching
' and auxiliary frequency registers with their converted values, seven PWMD flags, fourteen ModE
' and fourteen ModS flags, and the index 0 and 1 entries of the seven *_T arrays. Because each
' branch rewrites that whole group, the slots for Name describe one preset rather than a mix.
' Win_Setup runs last, so it works from the values just stored.
Partial Public Class frm_PWM
    Inherits System.Windows.Forms.Form

#Region " Topology Settings "
    ''' <summary>
    ''' Every branch writes only the slots at index Name, so entries for other Name values are left
    ''' as they were. Of ModH and ModL, only index 1 is written; their other indices keep their
    ''' earlier values.
    ''' </summary>
    Public Sub Topology_Settings()
        ' Only the values 0 to 4 have a case. Any other value writes nothing, so all slots for
        ' Name keep their previous contents, and Win_Setup still runs at the end on those older
        ' values.
        Select Case Board(23, Name)
            Case 0
                ' The two case 0 variants differ only in PWMD(4) and PWMD(5): both are False when
                ' Board(24, Name) is 0 and both are True otherwise. Every other value is the same
                ' in both variants.
                If Board(24, Name) = 0 Then
                    Full_Bridge(Name) = True
                    ModH(1, Name) = 4
                    ModL(1, Name) = 0
                    ' Each register is set before its value is derived from it, because
                    ' SF_Conversion reads the register slot just written. Moving the conversion
                    ' line above the assignment would convert the stale register value instead.
                    ' Every branch uses 17 for the switching register and 16 for the auxiliary
                    ' register.
                    SwitchFreq_Reg(Name) = 17
                    SwitchFreq_Val(Name) = SF_Conversion(SwitchFreq_Reg(Name))
                    AuxFreq_Reg(Name) = 16
                    AuxFreq_Val(Name) = SF_Conversion(AuxFreq_Reg(Name))

                    ' PWMD(6) is True in every branch of this method; only indices 0 to 5 change
                    ' between presets.
                    PWMD(0, Name) = False
                    PWMD(1, Name) = False
                    PWMD(2, Name) = False
                    PWMD(3, Name) = False
                    PWMD(4, Name) = False
                    PWMD(5, Name) = False
                    PWMD(6, Name) = True

                    ' In every branch, ModE(3) is True except in case 3, and ModE(10) is True with
                    ' no exception. Case 0 turns on indices 3, 7, 8 and 10.
                    ModE(0, Name) = False
                    ModE(1, Name) = False
                    ModE(2, Name) = False
                    ModE(3, Name) = True
                    ModE(4, Name) = False
                    ModE(5, Name) = False
                    ModE(6, Name) = False
                    ModE(7, Name) = True
                    ModE(8, Name) = True
                    ModE(9, Name) = False
                    ModE(10, Name) = True
                    ModE(11, Name) = False
                    ModE(12, Name) = False
                    ModE(13, Name) = False

                    ' All fourteen ModS flags are cleared in every branch, so a maintainer adding
                    ' a preset that needs any ModS set must write it explicitly.
                    ModS(0, Name) = False
                    ModS(1, Name) = False
                    ModS(2, Name) = False
                    ModS(3, Name) = False
                    ModS(4, Name) = False
                    ModS(5, Name) = False
                    ModS(6, Name) = False
                    ModS(7, Name) = False
                    ModS(8, Name) = False
                    ModS(9, Name) = False
                    ModS(10, Name) = False
                    ModS(11, Name) = False
                    ModS(12, Name) = False
                    ModS(13, Name) = False

                    ' Each *_T array gets two values per Name, at index 0 and index 1. In case 0
                    ' these pairs are shared with the Board(24) = 0 variant of case 1, so changing
                    ' one preset's timing means editing each copy.
                    OUTA_T(0, Name) = 0
                    OUTA_T(1, Name) = 4.8
                    OUTB_T(0, Name) = 0
                    OUTB_T(1, Name) = 2.48
                    OUTC_T(0, Name) = 4.96
                    OUTC_T(1, Name) = 9.76
                    OUTD_T(0, Name) = 4.96
                    OUTD_T(1, Name) = 7.44
                    SR1_T(0, Name) = 2.64
                    SR1_T(1, Name) = 9.76
                    ' Here SR2_T has its index 0 value (7.6) above its index 1 value (4.8); the
                    ' same ordering appears in case 1's first variant and in case 3.
                    SR2_T(0, Name) = 7.6
                    SR2_T(1, Name) = 4.8
                    ' OUTAUX_T is 0.0 and 4.715 in every branch, matching the fixed auxiliary
                    ' register of 16.
                    OUTAUX_T(0, Name) = 0.0
                    OUTAUX_T(1, Name) = 4.715
                Else
                    ' Apart from PWMD(4) and PWMD(5), this variant repeats the Board(24, Name) = 0
                    ' variant line for line.
                    Full_Bridge(Name) = True
                    ModH(1, Name) = 4
                    ModL(1, Name) = 0
                    SwitchFreq_Reg(Name) = 17
                    SwitchFreq_Val(Name) = SF_Conversion(SwitchFreq_Reg(Name))
                    AuxFreq_Reg(Name) = 16
                    AuxFreq_Val(Name) = SF_Conversion(AuxFreq_Reg(Name))

                    PWMD(0, Name) = False
                    PWMD(1, Name) = False
                    PWMD(2, Name) = False
                    PWMD(3, Name) = False
                    ' PWMD(4) and PWMD(5) being True is the only difference from the other case 0
                    ' variant.
                    PWMD(4, Name) = True
                    PWMD(5, Name) = True
                    PWMD(6, Name) = True

                    ModE(0, Name) = False
                    ModE(1, Name) = False
                    ModE(2, Name) = False
                    ModE(3, Name) = True
                    ModE(4, Name) = False
                    ModE(5, Name) = False
                    ModE(6, Name) = False
                    ModE(7, Name) = True
                    ModE(8, Name) = True
                    ModE(9, Name) = False
                    ModE(10, Name) = True
                    ModE(11, Name) = False
                    ModE(12, Name) = False
                    ModE(13, Name) = False

                    ModS(0, Name) = False
                    ModS(1, Name) = False
                    ModS(2, Name) = False
                    ModS(3, Name) = False
                    ModS(4, Name) = False
                    ModS(5, Name) = False
                    ModS(6, Name) = False
                    ModS(7, Name) = False
                    ModS(8, Name) = False
                    ModS(9, Name) = False
                    ModS(10, Name) = False
                    ModS(11, Name) = False
                    ModS(12, Name) = False
                    ModS(13, Name) = False

                    OUTA_T(0, Name) = 0
                    OUTA_T(1, Name) = 4.8
                    OUTB_T(0, Name) = 0
                    OUTB_T(1, Name) = 2.48
                    OUTC_T(0, Name) = 4.96
                    OUTC_T(1, Name) = 9.76
                    OUTD_T(0, Name) = 4.96
                    OUTD_T(1, Name) = 7.44
                    SR1_T(0, Name) = 2.64
                    SR1_T(1, Name) = 9.76
                    SR2_T(0, Name) = 7.6
                    SR2_T(1, Name) = 4.8
                    OUTAUX_T(0, Name) = 0.0
                    OUTAUX_T(1, Name) = 4.715
                End If

            Case 1
                ' In case 1, the Board(24, Name) = 0 variant keeps the full-bridge settings and
                ' case 0's timing table. Any nonzero value selects the only non-full-bridge preset
                ' in this method.
                If Board(24, Name) = 0 Then
                    Full_Bridge(Name) = True
                    ModH(1, Name) = 4
                    ModL(1, Name) = 0
                    SwitchFreq_Reg(Name) = 17
                    SwitchFreq_Val(Name) = SF_Conversion(SwitchFreq_Reg(Name))
                    AuxFreq_Reg(Name) = 16
                    AuxFreq_Val(Name) = SF_Conversion(AuxFreq_Reg(Name))

                    ' Compared with case 0's first variant, this one also sets PWMD(0) and
                    ' PWMD(2). Its ModE flags and timing values are the same as case 0's.
                    PWMD(0, Name) = True
                    PWMD(1, Name) = False
                    PWMD(2, Name) = True
                    PWMD(3, Name) = False
                    PWMD(4, Name) = False
                    PWMD(5, Name) = False
                    PWMD(6, Name) = True

                    ModE(0, Name) = False
                    ModE(1, Name) = False
                    ModE(2, Name) = False
                    ModE(3, Name) = True
                    ModE(4, Name) = False
                    ModE(5, Name) = False
                    ModE(6, Name) = False
                    ModE(7, Name) = True
                    ModE(8, Name) = True
                    ModE(9, Name) = False
                    ModE(10, Name) = True
                    ModE(11, Name) = False
                    ModE(12, Name) = False
                    ModE(13, Name) = False

                    ModS(0, Name) = False
                    ModS(1, Name) = False
                    ModS(2, Name) = False
                    ModS(3, Name) = False
                    ModS(4, Name) = False
                    ModS(5, Name) = False
                    ModS(6, Name) = False
                    ModS(7, Name) = False
                    ModS(8, Name) = False
                    ModS(9, Name) = False
                    ModS(10, Name) = False
                    ModS(11, Name) = False
                    ModS(12, Name) = False
                    ModS(13, Name) = False

                    OUTA_T(0, Name) = 0
                    OUTA_T(1, Name) = 4.8
                    OUTB_T(0, Name) = 0
                    OUTB_T(1, Name) = 2.48
                    OUTC_T(0, Name) = 4.96
                    OUTC_T(1, Name) = 9.76
                    OUTD_T(0, Name) = 4.96
                    OUTD_T(1, Name) = 7.44
                    SR1_T(0, Name) = 2.64
                    SR1_T(1, Name) = 9.76
                    SR2_T(0, Name) = 7.6
                    SR2_T(1, Name) = 4.8
                    OUTAUX_T(0, Name) = 0.0
                    OUTAUX_T(1, Name) = 4.715
                Else
                    ' This is the only branch that clears Full_Bridge. It also moves ModH(1) from
                    ' 4 to 7 and ModL(1) from 0 to 3, the only nonzero ModL value written here.
                    Full_Bridge(Name) = False
                    ModH(1, Name) = 7
                    ModL(1, Name) = 3
                    SwitchFreq_Reg(Name) = 17
                    SwitchFreq_Val(Name) = SF_Conversion(SwitchFreq_Reg(Name))
                    AuxFreq_Reg(Name) = 16
                    AuxFreq_Val(Name) = SF_Conversion(AuxFreq_Reg(Name))


                    ' Five of the seven PWMD flags are set here: indices 0, 2, 4, 5 and 6.
                    PWMD(0, Name) = True
                    PWMD(1, Name) = False
                    PWMD(2, Name) = True
                    PWMD(3, Name) = False
                    PWMD(4, Name) = True
                    PWMD(5, Name) = True
                    PWMD(6, Name) = True

                    ' ModE turns on indices 3, 6, 9 and 10 here, replacing the 7 and 8 used by the
                    ' full-bridge variant of this case.
                    ModE(0, Name) = False
                    ModE(1, Name) = False
                    ModE(2, Name) = False
                    ModE(3, Name) = True
                    ModE(4, Name) = False
                    ModE(5, Name) = False
                    ModE(6, Name) = True
                    ModE(7, Name) = False
                    ModE(8, Name) = False
                    ModE(9, Name) = True
                    ModE(10, Name) = True
                    ModE(11, Name) = False
                    ModE(12, Name) = False
                    ModE(13, Name) = False

                    ModS(0, Name) = False
                    ModS(1, Name) = False
                    ModS(2, Name) = False
                    ModS(3, Name) = False
                    ModS(4, Name) = False
                    ModS(5, Name) = False
                    ModS(6, Name) = False
                    ModS(7, Name) = False
                    ModS(8, Name) = False
                    ModS(9, Name) = False
                    ModS(10, Name) = False
                    ModS(11, Name) = False
                    ModS(12, Name) = False
                    ModS(13, Name) = False

                    ' This timing table appears in no other branch. For example, OUTB_T and SR1_T
                    ' share the range 0 to 4.34, and OUTD_T and SR2_T share 4.5 to 9.76.
                    OUTA_T(0, Name) = 0
                    OUTA_T(1, Name) = 2.48
                    OUTB_T(0, Name) = 0
                    OUTB_T(1, Name) = 4.34
                    OUTC_T(0, Name) = 4.96
                    OUTC_T(1, Name) = 7.44
                    OUTD_T(0, Name) = 4.5
                    OUTD_T(1, Name) = 9.76
                    SR1_T(0, Name) = 0
                    SR1_T(1, Name) = 4.34
                    SR2_T(0, Name) = 4.5
                    SR2_T(1, Name) = 9.76
                    OUTAUX_T(0, Name) = 0.0
                    OUTAUX_T(1, Name) = 4.715
                End If

            ' Cases 2, 3 and 4 do not read Board(24, Name), so the same preset is written whatever
            ' its value is.
            Case 2
                Full_Bridge(Name) = True
                ModH(1, Name) = 4
                ModL(1, Name) = 0
                SwitchFreq_Reg(Name) = 17
                SwitchFreq_Val(Name) = SF_Conversion(SwitchFreq_Reg(Name))
                AuxFreq_Reg(Name) = 16
                AuxFreq_Val(Name) = SF_Conversion(AuxFreq_Reg(Name))

                ' Case 2 sets PWMD at indices 2, 3 and 6, and ModE at indices 1, 3, 9 and 10.
                PWMD(0, Name) = False
                PWMD(1, Name) = False
                PWMD(2, Name) = True
                PWMD(3, Name) = True
                PWMD(4, Name) = False
                PWMD(5, Name) = False
                PWMD(6, Name) = True

                ModE(0, Name) = False
                ModE(1, Name) = True
                ModE(2, Name) = False
                ModE(3, Name) = True
                ModE(4, Name) = False
                ModE(5, Name) = False
                ModE(6, Name) = False
                ModE(7, Name) = False
                ModE(8, Name) = False
                ModE(9, Name) = True
                ModE(10, Name) = True
                ModE(11, Name) = False
                ModE(12, Name) = False
                ModE(13, Name) = False

                ModS(0, Name) = False
                ModS(1, Name) = False
                ModS(2, Name) = False
                ModS(3, Name) = False
                ModS(4, Name) = False
                ModS(5, Name) = False
                ModS(6, Name) = False
                ModS(7, Name) = False
                ModS(8, Name) = False
                ModS(9, Name) = False
                ModS(10, Name) = False
                ModS(11, Name) = False
                ModS(12, Name) = False
                ModS(13, Name) = False

                ' Four outputs (OUTA_T, OUTB_T, OUTD_T and SR1_T) share 0 to 2.48, while OUTC_T
                ' and SR2_T share 2.64 to 9.76. Case 4 writes this identical timing table.
                OUTA_T(0, Name) = 0
                OUTA_T(1, Name) = 2.48
                OUTB_T(0, Name) = 0
                OUTB_T(1, Name) = 2.48
                OUTC_T(0, Name) = 2.64
                OUTC_T(1, Name) = 9.76
                OUTD_T(0, Name) = 0
                OUTD_T(1, Name) = 2.48
                SR1_T(0, Name) = 0.0
                SR1_T(1, Name) = 2.48
                SR2_T(0, Name) = 2.64
                SR2_T(1, Name) = 9.76
                OUTAUX_T(0, Name) = 0.0
                OUTAUX_T(1, Name) = 4.715

            Case 3
                Full_Bridge(Name) = True
                ModH(1, Name) = 4
                ModL(1, Name) = 0
                SwitchFreq_Reg(Name) = 17
                SwitchFreq_Val(Name) = SF_Conversion(SwitchFreq_Reg(Name))
                AuxFreq_Reg(Name) = 16
                AuxFreq_Val(Name) = SF_Conversion(AuxFreq_Reg(Name))

                ' Case 3 sets PWMD at indices 1, 4 and 6, and it is the only branch where ModE(3)
                ' is False, with indices 1, 4, 7 and 10 on instead.
                PWMD(0, Name) = False
                PWMD(1, Name) = True
                PWMD(2, Name) = False
                PWMD(3, Name) = False
                PWMD(4, Name) = True
                PWMD(5, Name) = False
                PWMD(6, Name) = True


                ModE(0, Name) = False
                ModE(1, Name) = True
                ModE(2, Name) = False
                ModE(3, Name) = False
                ModE(4, Name) = True
                ModE(5, Name) = False
                ModE(6, Name) = False
                ModE(7, Name) = True
                ModE(8, Name) = False
                ModE(9, Name) = False
                ModE(10, Name) = True
                ModE(11, Name) = False
                ModE(12, Name) = False
                ModE(13, Name) = False

                ModS(0, Name) = False
                ModS(1, Name) = False
                ModS(2, Name) = False
                ModS(3, Name) = False
                ModS(4, Name) = False
                ModS(5, Name) = False
                ModS(6, Name) = False
                ModS(7, Name) = False
                ModS(8, Name) = False
                ModS(9, Name) = False
                ModS(10, Name) = False
                ModS(11, Name) = False
                ModS(12, Name) = False
                ModS(13, Name) = False

                ' OUTA_T to OUTC_T follow case 2's values, while OUTD_T, SR1_T and SR2_T take case
                ' 0's values (4.96 to 7.44, 2.64 to 9.76, and 7.6 to 4.8).
                OUTA_T(0, Name) = 0
                OUTA_T(1, Name) = 2.48
                OUTB_T(0, Name) = 0
                OUTB_T(1, Name) = 2.48
                OUTC_T(0, Name) = 2.64
                OUTC_T(1, Name) = 9.76
                OUTD_T(0, Name) = 4.96
                OUTD_T(1, Name) = 7.44
                SR1_T(0, Name) = 2.64
                SR1_T(1, Name) = 9.76
                SR2_T(0, Name) = 7.6
                SR2_T(1, Name) = 4.8
                OUTAUX_T(0, Name) = 0.0
                OUTAUX_T(1, Name) = 4.715

            Case 4
                Full_Bridge(Name) = True
                ' Case 4 is the only branch that writes 5 to ModH(1); the other full-bridge
                ' branches write 4.
                ModH(1, Name) = 5
                ModL(1, Name) = 0
                SwitchFreq_Reg(Name) = 17
                SwitchFreq_Val(Name) = SF_Conversion(SwitchFreq_Reg(Name))
                AuxFreq_Reg(Name) = 16
                AuxFreq_Val(Name) = SF_Conversion(AuxFreq_Reg(Name))

                ' Case 4 sets PWMD at indices 0, 3, 4, 5 and 6, and ModE at indices 3, 4, 9 and
                ' 10.
                PWMD(0, Name) = True
                PWMD(1, Name) = False
                PWMD(2, Name) = False
                PWMD(3, Name) = True
                PWMD(4, Name) = True
                PWMD(5, Name) = True
                PWMD(6, Name) = True

                ModE(0, Name) = False
                ModE(1, Name) = False
                ModE(2, Name) = False
                ModE(3, Name) = True
                ModE(4, Name) = True
                ModE(5, Name) = False
                ModE(6, Name) = False
                ModE(7, Name) = False
                ModE(8, Name) = False
                ModE(9, Name) = True
                ModE(10, Name) = True
                ModE(11, Name) = False
                ModE(12, Name) = False
                ModE(13, Name) = False

                ModS(0, Name) = False
                ModS(1, Name) = False
                ModS(2, Name) = False
                ModS(3, Name) = False
                ModS(4, Name) = False
                ModS(5, Name) = False
                ModS(6, Name) = False
                ModS(7, Name) = False
                ModS(8, Name) = False
                ModS(9, Name) = False
                ModS(10, Name) = False
                ModS(11, Name) = False
                ModS(12, Name) = False
                ModS(13, Name) = False

                ' These timing values match case 2 exactly, so case 4 differs from case 2 only in
                ' ModH(1) and in its PWMD and ModE flags.
                OUTA_T(0, Name) = 0
                OUTA_T(1, Name) = 2.48
                OUTB_T(0, Name) = 0
                OUTB_T(1, Name) = 2.48
                OUTC_T(0, Name) = 2.64
                OUTC_T(1, Name) = 9.76
                OUTD_T(0, Name) = 0
                OUTD_T(1, Name) = 2.48
                SR1_T(0, Name) = 0.0
                SR1_T(1, Name) = 2.48
                SR2_T(0, Name) = 2.64
                SR2_T(1, Name) = 9.76
                OUTAUX_T(0, Name) = 0.0
                OUTAUX_T(1, Name) = 4.715

        End Select

        ' Win_Setup is called after the Select Case, so it runs on every call, including when no
        ' case matched. Keeping it last ensures it sees the values written above for Name.
        Win_Setup()
    End Sub
#End Region

End Class
