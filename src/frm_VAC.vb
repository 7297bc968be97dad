' A borderless 1000x524 form fills its whole client area with a Flash control and edits
' input-voltage thresholds through it. Bar_User_Setup loads the movie and describes seven rows of
' paired bars. Assign_Val_2_Bar copies the threshold arrays into Bar_Val rows, and
' Assign_Val_From_Bar writes an edited row back by the name of the bar ("bar_N") or its text input
' ("TI_N"). Values go out through Set_Val, and some cases then call Get_Values and Form_Setup to
' re-read every value and redraw the form. Each array access uses the form's Name as its second
' index.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_VAC
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_VAC))
        Me.swf = New AxShockwaveFlashObjects.AxShockwaveFlash()
        CType(Me.swf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'swf
        '
        Me.swf.Enabled = True
        Me.swf.Location = New System.Drawing.Point(0, 0)
        Me.swf.Name = "swf"
        Me.swf.OcxState = CType(resources.GetObject("swf.OcxState"), System.Windows.Forms.AxHost.State)
        Me.swf.Size = New System.Drawing.Size(1000, 524)
        Me.swf.TabIndex = 0
        '
        'frm_VAC
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 524)
        Me.Controls.Add(Me.swf)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_VAC"
        Me.Text = "frm_VAC"
        CType(Me.swf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' WithEvents lets handlers for the Flash control's events be attached with Handles clauses.
    ''' </summary>
    Friend WithEvents swf As AxShockwaveFlashObjects.AxShockwaveFlash

    ''' <summary>
    ''' The number of label rows; it sizes Arrange and matches the seven Lbl_Setting calls in
    ''' Bar_User_Setup.
    ''' </summary>
    Dim lbl_num = 7
    Dim Step_Size As Single
    Dim Delta(8, 1) As Integer
    
    ''' <summary>
    ''' The upper bounds are inclusive, so Bar_Name holds 15 entries (0 to 14) and Bar_Unit holds
    ''' two.
    ''' </summary>
    Dim Bar_Name(14), Bar_Unit(1) As String
    Dim Bar_ACDC(14), Bar_Lock(6), upper_limit(14), lower_limit(14) As Integer
    Dim stepsize(14), enable_btn(14) As Double

    ''' <summary>
    ''' Arrange is 7 by 2 here, one pair of strings for each label row.
    ''' </summary>
    Dim Arrange(lbl_num - 1, 1) As String
    Dim Bar_Color(13) As String
    Dim Bar_Sub_Num(6) As Integer

    ''' <summary>
    ''' Bar_Val has 15 bar rows (0 to 14) and 64 columns for the second index.
    ''' </summary>
    Dim Bar_Val(14, 63), Bar_Max(63), temp As Single

    ''' <summary>
    ''' Loads the movie from the Restricted\SWF folder under the application's startup directory,
    ''' then lays out the rows.
    ''' </summary>
    Private Sub Bar_User_Setup()
        swf.Movie = Application.StartupPath & "\Restricted\SWF\" & "VAC_new" & ".swf"

        ' Each call passes a row number, two integers, then a colour code and a caption for each
        ' of two bars, each followed by five numbers; only row 1 has a nonzero value, 70.
        Lbl_Setting(1, 1, 0, "Gry", "VIN On", 0, 0, 0, 0, 0, "Grn", "Bar 14", 0, 0, 0, 70, 0)
        Lbl_Setting(2, 1, 0, "R", "VIN Off", 0, 0, 0, 0, 0, "Blue", "IOUT_OC_WARN_LIMIT", 0, 0, 0, 0, 0)
        Lbl_Setting(3, 2, 2, "R", "UV Hyst", 0, 0, 0, 0, 0, "R", "UV Fault", 0, 0, 0, 0, 0)
        Lbl_Setting(4, 1, 0, "Org", "UV Warn", 0, 0, 0, 0, 0, "R", "VOUT UV Fault", 0, 0, 0, 0, 0)
        Lbl_Setting(5, 2, 0, "Grn", "High Line", 0, 0, 0, 0, 0, "Grn", "Low Line", 0, 0, 0, 0, 0)
        Lbl_Setting(6, 2, 1, "Grn", "Super High Line", 0, 0, 0, 0, 0, "Grn", "Hysteresis", 0, 0, 0, 0, 0)
        Lbl_Setting(7, 1, 0, "R", "OV Faults", 0, 0, 0, 0, 0, "B", "Bar 8", 0, 0, 0, 0, 0)

        ' Unit 0 is RMS volts and unit 1 is peak volts.
        Bar_Unit(0) = ("V rms") : Bar_Unit(1) = ("V pk")

    End Sub
    ''' <summary>
    ''' Rows 2 and 4 are not filled here, since the matching cases in Assign_Val_From_Bar are
    ''' display only.
    ''' </summary>
    Private Sub Assign_Val_2_Bar()
        Bar_Val(0, Me.Name) = VINON(Me.Name)
        Bar_Val(1, Me.Name) = VINOFF(Me.Name)

        ' Row 3 shows VINOFF a second time, and row 10 below repeats LOLine, so two bars can edit
        ' the same threshold.
        Bar_Val(3, Me.Name) = VINOFF(Me.Name)
        Bar_Val(5, Me.Name) = VINUVF_hyst(Me.Name)
        Bar_Val(6, Me.Name) = VINUVF(Me.Name)
        Bar_Val(7, Me.Name) = VINUVW(Me.Name)

        Bar_Val(8, Me.Name) = LOLine(Me.Name)
        Bar_Val(9, Me.Name) = HILine(Me.Name)
        Bar_Val(10, Me.Name) = LOLine(Me.Name)
        Bar_Val(11, Me.Name) = SHILine(Me.Name)
        Bar_Val(12, Me.Name) = SLOLine(Me.Name)

        Bar_Val(13, Me.Name) = VINOVF(Me.Name)
    End Sub
    ''' <summary>
    ''' Bar and text-input cases write the same value, so dragging a bar and typing a number give
    ''' the same result.
    ''' </summary>
    Private Sub Assign_Val_From_Bar(ByVal barname As String)

        Select Case barname
            Case "bar"
                VINON(Me.Name) = Bar_Val(0, Me.Name)
                Set_Val("vinon thresh", Me.Name)
            Case "TI_0"
                VINON(Me.Name) = Bar_Val(0, Me.Name)
                Set_Val("vinon thresh", Me.Name)

            Case "bar_1"
                VINOFF(Me.Name) = Bar_Val(1, Me.Name)
                Set_Val("vinoff thresh", Me.Name)
            Case "TI_1"
                VINOFF(Me.Name) = Bar_Val(1, Me.Name)
                Set_Val("vinoff thresh", Me.Name)

            Case "bar_2" ' Warn High Line display only

            Case "bar_3"
                VINOFF(Me.Name) = Bar_Val(3, Me.Name)
                Set_Val("vinoff thresh", Me.Name)
            Case "TI_3"
                VINOFF(Me.Name) = Bar_Val(3, Me.Name)
                Set_Val("vinoff thresh", Me.Name)

            Case "bar_4" ' UV Fault bar_4 display only
            Case "TI_4" ' UV Fault bar_4 display only

            ' Stores the hysteresis without calling Set_Val, so the change is only sent when TI_5
            ' is handled.
            Case "bar_5"
                VINUVF_hyst(Me.Name) = (Bar_Val(5, Me.Name))


            ' CInt rounds the value, then it is capped at VINUVF + VINUVF_max. For example, with
            ' VINUVF 80 and VINUVF_max 10, an entry of 95 becomes 90, while 85.6 becomes 86.
            Case "TI_5"
                VINUVF(Me.Name) = Bar_Val(6, Me.Name)
                temp = CInt(Bar_Val(5, Me.Name))
                temp = IIf(temp > (VINUVF(Me.Name) + VINUVF_max(Me.Name)), (VINUVF(Me.Name) + VINUVF_max(Me.Name)), temp)
                VINUVF_hyst(Me.Name) = temp
                Set_Val("vinuvf hyst", Me.Name)
                Get_Values()
                Form_Setup()

            ' Like bar_5, this only updates the array. TI_6 also sends the value and refreshes the
            ' form.
            Case "bar_6"
                VINUVF(Me.Name) = Bar_Val(6, Me.Name)
            Case "TI_6"
                VINUVF(Me.Name) = Bar_Val(6, Me.Name)
                Set_Val("vinuvf thresh", Me.Name)
                Get_Values()
                Form_Setup()

            Case "bar_7"
                VINUVW(Me.Name) = Bar_Val(7, Me.Name)
                Set_Val("vinuvw thresh", Me.Name)
            Case "TI_7"
                VINUVW(Me.Name) = Bar_Val(7, Me.Name)
                Set_Val("vinuvw thresh", Me.Name)

            Case "bar_8"
                LOLine(Me.Name) = Bar_Val(8, Me.Name)
                Set_Val("LOline thresh", Me.Name)
            Case "TI_8"
                LOLine(Me.Name) = Bar_Val(8, Me.Name)
                Set_Val("LOline thresh", Me.Name)

            ' High and low line changes re-read every value and redraw, so bars that depend on
            ' them pick up the new limits.
            Case "bar_9"
                HILine(Me.Name) = Bar_Val(9, Me.Name)
                Set_Val("HIline thresh", Me.Name)
                Get_Values()
                Form_Setup()

            Case "TI_9"
                HILine(Me.Name) = Bar_Val(9, Me.Name)
                Set_Val("HIline thresh", Me.Name)
                Get_Values()
                Form_Setup()

            Case "bar_10"
                LOLine(Me.Name) = Bar_Val(10, Me.Name)
                Set_Val("LOline thresh", Me.Name)
                Get_Values()
                Form_Setup()

            Case "TI_10"
                LOLine(Me.Name) = Bar_Val(10, Me.Name)
                Set_Val("LOline thresh", Me.Name)
                Get_Values()
                Form_Setup()

            Case "bar_11"
                SHILine(Me.Name) = Bar_Val(11, Me.Name)
                ' Caps the super-high line at the value SHL_Line returns for the raw code 2047.
                If SHILine(Me.Name) > SHL_Line(2047, Me.Name, "G") Then SHILine(Me.Name) = SHL_Line(2047, Me.Name, "G")
                Set_Val("SHIline thresh", Me.Name)
                Get_Values()
                Form_Setup()

            Case "TI_11"
                SHILine(Me.Name) = Bar_Val(11, Me.Name)
                If SHILine(Me.Name) > SHL_Line(2047, Me.Name, "G") Then SHILine(Me.Name) = SHL_Line(2047, Me.Name, "G")
                Set_Val("SHIline thresh", Me.Name)
                Get_Values()
                Form_Setup()

            ' Takes SHILine from row 11 and applies the same cap. SLOLine is replaced by row 12
            ' only when it stays below SHILine. For example, with SHILine 200, a row 12 value of
            ' 180 is taken, but 220 leaves SLOLine unchanged. The value is sent in either case.
            Case "bar_12"
                SHILine(Me.Name) = Bar_Val(11, Me.Name)
                If SHILine(Me.Name) > SHL_Line(2047, Me.Name, "G") Then SHILine(Me.Name) = SHL_Line(2047, Me.Name, "G")
                If SHILine(Me.Name) > Bar_Val(12, Me.Name) Then SLOLine(Me.Name) = Bar_Val(12, Me.Name)
                Set_Val("SLOline thresh", Me.Name)
                Get_Values()
                Form_Setup()

            Case "TI_12"
                SHILine(Me.Name) = Bar_Val(11, Me.Name)
                If SHILine(Me.Name) > SHL_Line(2047, Me.Name, "G") Then SHILine(Me.Name) = SHL_Line(2047, Me.Name, "G")
                If SHILine(Me.Name) > Bar_Val(12, Me.Name) Then SLOLine(Me.Name) = Bar_Val(12, Me.Name)
                Set_Val("SLOline thresh", Me.Name)
                Get_Values()
                Form_Setup()

            ' The over-voltage fault is written and sent without a refresh.
            Case "bar_13"
                VINOVF(Me.Name) = Bar_Val(13, Me.Name)
                Set_Val("vinovf thresh", Me.Name)
            Case "TI_13"
                VINOVF(Me.Name) = Bar_Val(13, Me.Name)
                Set_Val("vinovf thresh", Me.Name)


        End Select
    End Sub

End Class
