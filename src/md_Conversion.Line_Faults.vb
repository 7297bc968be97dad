''' <summary>
''' Converts raw register counts to and from scaled line values for one board slot. It also maps a
''' numeric first-fault code to a fault name. The scaling uses Board(1, id) and Board(2, id) from
''' md_Declarations.
''' </summary>
Module md_Conversion
#Region "Conversion_Calculations"

    Function SHL_Line(ByVal reg As Integer, ByVal id As Integer, ByVal GR As String) As Single
        Select Case GR
            Case "G"
                ' The formula is reg × 1.6 × (Board(2)+Board(1)) / Board(2) / 4096. With reg 2048,
                ' Board(1) 3 and Board(2) 1 this gives 3.2. Any GR other than "G" or "R" returns
                ' 0.
                SHL_Line = ((reg * 1.6 * (Board(2, id) + Board(1, id))) / (4096 * Board(2, id)))
                SHL_Line = Math.Round((SHL_Line), 2)
            Case "R"
                ' This is the inverse of the "G" branch, left unrounded so the result keeps
                ' fractional counts.
                SHL_Line = ((reg * Board(2, id) * 4096) / (1.6 * (Board(2, id) + Board(1, id))))
        End Select
    End Function

    Function SHL_Line2(ByVal reg As Integer, ByVal id As Integer, ByVal GR As String) As Single
        Select Case GR
            Case "G"
                ' Same formula with 2048 in place of 4096, so the same reg yields twice the
                ' SHL_Line value.
                SHL_Line2 = ((reg * 1.6 * (Board(2, id) + Board(1, id))) / (2048 * Board(2, id)))
                SHL_Line2 = Math.Round((SHL_Line2), 2)
            Case "R"
                SHL_Line2 = ((reg * Board(2, id) * 2048) / (1.6 * (Board(2, id) + Board(1, id))))
        End Select
    End Function
#End Region

#Region "Conversion_Functions"
#Region "First_Fault_Flags"

    Public Function First_Flag_Conv(ByVal val As Integer, ByVal id As Integer) As String
        Select Case val
            ' The Integer val is compared with string cases. A value of 0, or any code outside 1
            ' to 11, returns "No Fault".
            Case "1"
                Return "VOUT_OV_FAULT"
            Case "2"
                Return "VOUT_UV_FAULT"
            Case "3"
                Return "OT_FAULT"
            Case "4"
                Return "VIN_OV_FAULT"
            Case "5"
                Return "VIN_UV_FAULT"
            Case "6"
                Return "IIN_OC_FAULT"
            Case "7"
                Return "OLP_FAULT"
            Case "8"
                Return "FAST_OVP_FAULT"
            Case "9"
                Return "FAST_OCP_FAULT"
            Case "10"
                Return "VDD_33V_OV_FAULT"
            Case "11"
                Return "VCORE_25V_OV_FAULT"
            Case Else
                Return "No Fault"
        End Select
    End Function
#End Region

#End Region
End Module
