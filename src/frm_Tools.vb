Public Class frm_Tools

    Private Sub btn_SaveReg_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveReg.MouseEnter
        ' Only the exact string "ADP1047" selects the .47 names; any other Dev_Type value gets the
        ' ADP1048 text.
        If Dev_Type = "ADP1047" Then ToolTip1.SetToolTip(btn_SaveReg, "Save Register settings from ADP1047 to a '.47r' file") Else ToolTip1.SetToolTip(btn_SaveReg, "Save Register settings from ADP1048 to a '.48r' file")
    End Sub

    Private Sub btn_LoadReg_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LoadReg.MouseEnter
        If Dev_Type = "ADP1047" Then ToolTip1.SetToolTip(btn_LoadReg, "Load Register settings from a '.47r' file to ADP1047") Else ToolTip1.SetToolTip(btn_LoadReg, "Load Register settings from a '.48r' file to ADP1048")
    End Sub

    Private Sub btn_SaveBoard_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveBoard.MouseEnter
        ToolTip1.SetToolTip(btn_SaveBoard, "Save Board Settings")
    End Sub

    Private Sub btn_LoadBoard_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LoadBoard.MouseEnter
        ToolTip1.SetToolTip(btn_LoadBoard, "Load Board Settings")
    End Sub

    Private Sub btn_EEPROM_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EEPROM.MouseEnter
        ToolTip1.SetToolTip(btn_EEPROM, "EEPROM Access")
    End Sub

    Private Sub btn_Factory_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Factory.MouseEnter
        ToolTip1.SetToolTip(btn_Factory, "Load Factory Trim Values")
    End Sub

    Private Sub btn_Update_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.MouseEnter
        ToolTip1.SetToolTip(btn_Update, "Connect to www.vendor.example to check for updates for the GUI")
    End Sub

    Private Sub btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.Click
        ' The page opens maximized and takes the focus.
        Shell("C:\Program Files\Internet Explorer\IEXPLORE.EXE http://sdk.vendor.example/pmp/pmp.aspx?file=PMP1020&locale=en", AppWinStyle.MaximizedFocus)
    End Sub

    Private Sub btn_RG_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_RG.MouseEnter
        ToolTip1.SetToolTip(btn_RG, "Open GUI Reference Guide for help")
    End Sub

    Private Sub btn_RG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_RG.Click

        ' The PDF must sit in the startup folder; it opens in whatever program Windows associates
        ' with .pdf files.
        System.Diagnostics.Process.Start(Application.StartupPath & "\ADP1047-48 GUI Reference Guide vbnet.pdf")

    End Sub

    Private Sub btn_DS_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DS.MouseEnter
        ToolTip1.SetToolTip(btn_DS, "Open Datasheet for help")
    End Sub

    Private Sub btn_DS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DS.Click
        System.Diagnostics.Process.Start(Application.StartupPath & "\ADP1047-48 Datasheet.pdf")

    End Sub

    Private Sub btn_SaveBoard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveBoard.Click

        'open a file dialogue to get the location and path of the Board settings file to be saved
        Dim MyPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        ' Personal is the user's Documents folder, so board files start under a per-user path.
        SaveBoard.InitialDirectory = MyPath & "\DortaTor Inc\ADP1047-48\Board Settings"
        ' The same dialog also serves the register and hex saves, and its settings persist between
        ' uses. Clearing the name means a cancel leaves it blank instead of re-saving to the last
        ' file.
        SaveBoard.FileName = ""
        ' Any Dev_Type other than "ADP1047" gets the .48b extension.
        If Dev_Type = "ADP1047" Then
            'filter for the type of files to be located and shown by the dialog
            SaveBoard.Filter = "Board Setup File |*.47b"
        Else : SaveBoard.Filter = "Board Setup File |*.48b"
        End If
        SaveBoard.FilterIndex = 1
        SaveBoard.OverwritePrompt = True
        SaveBoard.ShowDialog() 'show the dialog
        'what is done when the dialog exits is obtained here - check for a blank string meaning the file save was cancelled
        If SaveBoard.FileName <> "" Then
            Save_Board(SaveBoard.FileName, Selected_ID)
        End If

    End Sub


    Private Sub btn_LoadBoard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LoadBoard.Click

        'open a file dialogue to get the location and path of the Board settings file to be loaded
        Dim MyPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        LoadBoard.InitialDirectory = MyPath & "\DortaTor Inc\ADP1047-48\Board Settings"
        ' The same dialog also serves register loads, and its settings persist. Clearing the name
        ' means a cancel leaves it blank instead of reloading the last file.
        LoadBoard.FileName = ""
        'filter for the type of files to be located and shown by the dialog
        If Dev_Type = "ADP1047" Then LoadBoard.Filter = "Board Setup File |*.47b" Else : LoadBoard.Filter = "Board Setup File |*.48b"
        LoadBoard.ShowDialog() 'show the dialog
        ' This runs before the cancel check, so a cancelled dialog also replaces the label text.
        lblbf.Text = LoadBoard.SafeFileName
        'what is done when the dialog exits is obtained here - check for a blank string meaning the file load was cancelled
        If LoadBoard.FileName <> "" Then
            Load_Board(LoadBoard.FileName, Selected_ID)
        End If

    End Sub

    Private Sub btn_SaveReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveReg.Click

        'open a file dialogue to get the location and path of the Register settings file to be saved
        Dim MyPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        SaveBoard.InitialDirectory = MyPath & "\DortaTor Inc\ADP1047-48\Register Settings"
        ' Clearing the name stops a cancel from re-saving to the file picked last time on this
        ' shared dialog.
        SaveBoard.FileName = ""
        ' Any Dev_Type other than "ADP1047" gets the .48r extension.
        If Dev_Type = "ADP1047" Then
            'filter for the type of files to be located and shown by the dialog
            SaveBoard.Filter = "Register Setup File |*.47r"
        Else : SaveBoard.Filter = "Register Setup File |*.48r"
        End If
        SaveBoard.FilterIndex = 1
        SaveBoard.OverwritePrompt = True
        SaveBoard.ShowDialog() 'show the dialog
        'what is done when the dialog exits is obtained here - check for a blank string meaning the file save was cancelled
        If SaveBoard.FileName <> "" Then
            Save_Reg(SaveBoard.FileName, Selected_ID)
        End If

    End Sub


    Private Sub btn_LoadReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LoadReg.Click

        'open a file dialogue to get the location and path of the Register settings file to be loaded
        Dim MyPath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        LoadBoard.InitialDirectory = MyPath & "\DortaTor Inc\ADP1047-48\Register Settings"
        ' Clearing the name stops a cancel from reloading the file picked last time on this shared
        ' dialog.
        LoadBoard.FileName = ""
        'filter for the type of files to be located and shown by the dialog
        If Dev_Type = "ADP1047" Then LoadBoard.Filter = "Register Setup File |*.47r" Else : LoadBoard.Filter = "Register Setup File |*.48r"
        LoadBoard.ShowDialog() 'show the dialog
        ' This runs before the cancel check, so a cancelled dialog also replaces the label text.
        lblrf.Text = LoadBoard.SafeFileName
        'what is done when the dialog exits is obtained here - check for a blank string meaning the file load was cancelled
        If LoadBoard.FileName <> "" Then
            Load_Reg(LoadBoard.FileName, Selected_ID)
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Set_Val("Test Mode", Selected_ID)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Set_Val("Test Mode2", Selected_ID)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Set_Val("Test Mode3", Selected_ID)
    End Sub

    Private Sub btn_EEPROM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EEPROM.Click

        ' The EEPROM window is given Global_ID, while the other tools here pass Selected_ID.
        Open_Window("EEPROM", Global_ID)

    End Sub

    Private Sub btn_Factory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Factory.Click
        ' Registers are read into the program before the factory values are applied and written
        ' back afterwards, so the write step carries whatever Set_Val changed.
        Re_Load_Reg(Selected_ID, "Read")
        Set_Val("Factory", Selected_ID)
        Re_Load_Reg(Selected_ID, "Write")
    End Sub

    Private Sub btn_HexGen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_HexGen.Click

        ' Hex files start in the program's own folder, not in Documents, and the filter does not
        ' depend on the device type.
        SaveBoard.InitialDirectory = Application.StartupPath & "\Register Settings"
        ' Clearing the name stops a cancel from saving over the file picked last time on this
        ' shared dialog.
        SaveBoard.FileName = ""
        SaveBoard.Filter = "Hex File |*.hex"           'filter for the type of files to be located and shown by the dialog
        SaveBoard.FilterIndex = 1
        SaveBoard.OverwritePrompt = True
        SaveBoard.ShowDialog() 'show the dialog
        'what is done when the dialog exits is obtained here - check for a blank string meaning the file save was cancelled
        If SaveBoard.FileName <> "" Then
            Save_Hex(SaveBoard.FileName, Selected_ID)
        End If


    End Sub

    Private Sub btn_HexGen_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_HexGen.MouseEnter
        ToolTip1.SetToolTip(btn_HexGen, "Generate a Hex File of the Register Settings")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
