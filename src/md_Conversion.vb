' Cal_Nom computes per-id nominal values from register lookups and Board entries, filling index 0
' and index 1 of each nominal array. Cal_Limits then overwrites the index-0 voltage, current,
' power and output voltage, so calling it after Cal_Nom replaces those values.
Partial Module md_Conversion

    Public Sub Cal_Nom(ByVal id As Int32)

        Get_Val("HILine thresh", id)
        Get_Val("LOLine thresh", id)
        Get_Val("VIN_Exponent", id)
        Get_Val("CS Range", id)
        Get_Val("csaocf thresh", id)

        'OPV %
        OPV_Nom(0, id) = (Board(3, id) + Board(4, id)) / Board(4, id)

        ' The ratio is scaled by 1.55; for example, Board(3)=3 and Board(4)=1 give 4, then 6.2.
        OPV_Nom(1, id) = (Board(3, id) + Board(4, id)) / Board(4, id) * 1.55  'leave a margin for comparing the actual measured loadline v. ccm_nom

        'IPI
        IPI_Nom(0, id) = 0.75 * CSAOCPF(id)
        IPI_Nom(1, id) = Math.Round(CS_Range(CS_Range_Reg(id), id), 2)

        'IPV
        IPV_Nom(0, id) = (HILine(id) + LOLine(id)) / 2
        ' For example, VIN_Exponent 0 gives 256 * 2^3 = 2048.
        IPV_Nom(1, id) = 256.0# * (2 ^ (VIN_Exponent(id) + 3))

        'IPP
        IPP_Nom(0, id) = IPI_Nom(0, id) * IPV_Nom(0, id)
        IPP_Nom(1, id) = IPI_Nom(1, id) * IPV_Nom(1, id)

        'Period
        Freq_Nom(0, id) = 0.0
        Period_Nom(1, id) = 41.7792
        Period_Nom(0, id) = 0.0

        'Freq
        Freq_Nom(1, id) = 200

    End Sub


    ''' <summary>
    ''' Index 1 entries are left untouched here.
    ''' </summary>
    Public Sub Cal_Limits(ByVal id As Int32)

        'IPV
        IPV_Nom(0, id) = Board(14, id)

        'IPI
        IPI_Nom(0, id) = Board(16, id)

        'IPP
        IPP_Nom(0, id) = Board(14, id) * Board(16, id)

        'OPV
        OPV_Nom(0, id) = VOUT_Set(id)

    End Sub

End Module
