' Handles the preset screen of Form2. Language choices, preset and user buttons, the settings
' drop-down and tab clicks all work through a set of shared fields. Each of the twelve preset
' buttons first records its code in button_back_image and repaints all twelve buttons. It then
' hides advanced tabs 6 to 9, leaves only its own row's user button enabled, and calls
' Open_setting_Click while fname holds that preset's path. The four user buttons toggle the same
' tabs through show_adv_setting, guided by User_Click_flg and read_btn_click_for_user_Flg.
' ComboBox2 is rebuilt from the .txt files in setting_folder each time it is pressed.
Imports System.IO
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds a preset path only while a preset handler calls Open_setting_Click; each handler
    ''' resets it to "" straight after that call.
    ''' </summary>
    Public fname As String
    ''' <summary>
    ''' Folder that subGetFolderAllTxtFileName scans to fill ComboBox2; its names, minus ".txt",
    ''' become list items from index 2 on.
    ''' </summary>
    Private setting_folder As String = "C:\My_setting\3GX"
    ''' <summary>
    ''' Set by the language handler before the dialog opens: English 1, German 6, S.Chinese 7,
    ''' Japanese 8, French 9, Polish 10, Korean 11, Thai 12.
    ''' </summary>
    Public msgbox_num As Integer
    ''' <summary>
    ''' Filled by subGetFolderAllTxtFileName with the full paths of the .txt files, packed from
    ''' index 0.
    ''' </summary>
    Private saFilePathArray() As String
    ''' <summary>
    ''' Set by subGetFolderAllTxtFileName; ComboBox2's handler reads it to choose between updating
    ''' the list and clearing it.
    ''' </summary>
    Private flg_file_exist As Boolean
    ''' <summary>
    ''' Model code in blocks of four per size, Pro first, then Normal, Starter and User: 700 uses 0
    ''' to 3, 500 uses 4 to 7, 450 uses 8 to 11, and 250 uses 12 to 15. For example, 450 Starter is
    ''' 8 + 2 = 10.
    ''' </summary>
    Public User_Heli_Type As Byte
    ''' <summary>
    ''' Uses the same codes as User_Heli_Type for the twelve preset buttons; Disable_Other_12_Button
    ''' reads it to pick the one button drawn as selected.
    ''' </summary>
    Public button_back_image As Byte
    ''' <summary>
    ''' When True, the next show_adv_setting call leaves User_Click_flg as it is, then clears this
    ''' flag.
    ''' </summary>
    Public read_btn_click_for_user_Flg As Boolean
    ''' <summary>
    ''' Set True by Disable_User_Button and flipped by show_adv_setting unless
    ''' read_btn_click_for_user_Flg is set.
    ''' </summary>
    Public User_Click_flg As Boolean
    ''' <summary>
    ''' Takes 1 to 4 from the selected Line_Tab_Group tab and holds 0 until a tab sets it.
    ''' </summary>
    Public Line_step As Byte
    ''' <summary>
    ''' While True, Line_Tab_Group tab changes are ignored.
    ''' </summary>
    Public next_click_Flg As Boolean

    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Line_Tab_Group As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Main_Group As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents _250_Starter As System.Windows.Forms.Button
    Friend WithEvents _250_Normal As System.Windows.Forms.Button
    Friend WithEvents _250_Pro As System.Windows.Forms.Button
    Friend WithEvents _450_Starter As System.Windows.Forms.Button
    Friend WithEvents _450_Normal As System.Windows.Forms.Button
    Friend WithEvents _450_Pro As System.Windows.Forms.Button
    Friend WithEvents _500_Starter As System.Windows.Forms.Button
    Friend WithEvents _500_Normal As System.Windows.Forms.Button
    Friend WithEvents _500_Pro As System.Windows.Forms.Button
    Friend WithEvents _700_Starter As System.Windows.Forms.Button
    Friend WithEvents _700_Normal As System.Windows.Forms.Button
    Friend WithEvents _700_Pro As System.Windows.Forms.Button
    ''' <summary>
    ''' Serial port that rs232close shuts.
    ''' </summary>
    Private WithEvents RS232 As System.IO.Ports.SerialPort

    ''' <summary>
    ''' Each of the eight language names shows the same modal dialog with the same image; only
    ''' msgbox_num differs. Setting SelectedIndex in the last branch re-enters this handler whenever
    ''' the index actually changes.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedItem = "English" Then
            msgbox_num = 1
            Form_CH_Msg_01.PictureBox1.Image = My.Resources.ch_msg_01
            ' msgbox_num is assigned before the modal dialog opens, so it already holds the new
            ' value while the dialog is shown.
            Form_CH_Msg_01.ShowDialog()

        ElseIf ComboBox1.SelectedItem = "German" Then
            msgbox_num = 6
            Form_CH_Msg_01.PictureBox1.Image = My.Resources.ch_msg_01
            Form_CH_Msg_01.ShowDialog()

        ElseIf ComboBox1.SelectedItem = "S.Chinese" Then
            msgbox_num = 7
            Form_CH_Msg_01.PictureBox1.Image = My.Resources.ch_msg_01
            Form_CH_Msg_01.ShowDialog()

        ElseIf ComboBox1.SelectedItem = "Japanese" Then
            msgbox_num = 8
            Form_CH_Msg_01.PictureBox1.Image = My.Resources.ch_msg_01
            Form_CH_Msg_01.ShowDialog()

        ElseIf ComboBox1.SelectedItem = "French" Then
            msgbox_num = 9
            Form_CH_Msg_01.PictureBox1.Image = My.Resources.ch_msg_01
            Form_CH_Msg_01.ShowDialog()

        ElseIf ComboBox1.SelectedItem = "Polish" Then
            msgbox_num = 10
            Form_CH_Msg_01.PictureBox1.Image = My.Resources.ch_msg_01
            Form_CH_Msg_01.ShowDialog()

        ElseIf ComboBox1.SelectedItem = "Korean" Then
            msgbox_num = 11
            Form_CH_Msg_01.PictureBox1.Image = My.Resources.ch_msg_01
            Form_CH_Msg_01.ShowDialog()

        ElseIf ComboBox1.SelectedItem = "Thai" Then
            msgbox_num = 12
            Form_CH_Msg_01.PictureBox1.Image = My.Resources.ch_msg_01
            Form_CH_Msg_01.ShowDialog()
        Else
            ' Any text that is not one of the eight names sends the selection back to the first
            ' item.
            ComboBox1.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Collects the full paths of the .txt files in FolderPath into FilePathArray and sets
    ''' flg_file_exist. The extension check ignores case. GetFiles throws if the folder does not
    ''' exist.
    ''' </summary>
    Private Sub subGetFolderAllTxtFileName(ByVal FolderPath As String, ByRef FilePathArray() As String)
        Dim FileCnt As Integer
        Dim myDic As New DirectoryInfo(FolderPath)

        Dim DicFiles() As FileInfo
        Dim i As Integer

        DicFiles = myDic.GetFiles()

        ' An empty folder leaves FilePathArray as it was and clears flg_file_exist.
        If DicFiles.Length > 0 Then

            ' The array is first sized for every file in the folder, then trimmed to the .txt
            ' count after the loop.
            ReDim FilePathArray(DicFiles.GetUpperBound(0))
            For i = 0 To DicFiles.GetUpperBound(0)
                Dim tmpExtName As String
                tmpExtName = DicFiles(i).Extension
                Select Case tmpExtName.ToLower
                    Case ".txt"
                        ' FileCnt packs matches into consecutive slots. For a.txt, b.log and
                        ' c.txt, a.txt goes to slot 0 and c.txt to slot 1, and the trim leaves
                        ' upper bound 1.
                        FileCnt = FileCnt + 1

                        FilePathArray(FileCnt - 1) = DicFiles(i).FullName
                End Select
            Next i
            ' If the folder has files but none are .txt, FileCnt is 0 and this leaves an empty
            ' array (upper bound -1), yet flg_file_exist is still set True.
            ReDim Preserve FilePathArray(FileCnt - 1)
            flg_file_exist = True
        Else
            flg_file_exist = False
        End If
    End Sub

    ''' <summary>
    ''' Any exception from Close is caught and dropped, so a call on an unopened or failed port
    ''' returns quietly.
    ''' </summary>
    Public Sub rs232close()
        Try
            RS232.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works in two passes over the folder. The first adds names not yet listed, and the second
    ''' removes listed names whose files are gone. Items 0 and 1 are never compared or removed, so
    ''' they stay as fixed entries.
    ''' </summary>
    Private Sub ComboBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBox2.MouseClick, ComboBox2.MouseDown
        ' Mono's ComboBox raises MouseDown but never MouseClick, so the list is refreshed on both.
        subGetFolderAllTxtFileName(Me.setting_folder, Me.saFilePathArray)
        Dim SepPos As Int16 : SepPos = 0
        Dim i As Integer
        If flg_file_exist = True Then
            ' One name slot per path found; an empty path array gives upper bound -1, and the loop
            ' does not run.
            Dim tmpFileName(saFilePathArray.Length - 1) As String
            For i = 0 To tmpFileName.GetUpperBound(0)
                ' A name is the text after the last path separator ("\" on Windows, "/" under Mono)
                ' with ".txt" removed. For "C:\x\my.txt",
                ' InStrRev gives 5 and the length is 11, so Right takes 6 chars, "my.txt", leaving
                ' "my". Replace is case sensitive, so a ".TXT" file keeps that suffix in its name.
                SepPos = InStrRev(saFilePathArray(i), Path.DirectorySeparatorChar)
                tmpFileName(i) = Replace(Strings.Right(saFilePathArray(i), saFilePathArray(i).Length - SepPos), ".txt", "")
                Dim flg_repeat As Boolean = False
                ' The duplicate check starts at index 2, matching the fixed first two items.
                For x = 2 To ComboBox2.Items.Count - 1
                    If tmpFileName(i) = ComboBox2.Items(x) Then
                        flg_repeat = True
                    End If
                Next
                If flg_repeat = False Then
                    ' Files named rev.txt or log.txt are never offered in the list.
                    If tmpFileName(i) = "rev" Or tmpFileName(i) = "log" Then : Continue For
                    Else
                        ComboBox2.Items.Add(tmpFileName(i))
                    End If
                End If
            Next i
        End If

        ' Rescans the folder so the removal pass compares against what is on disk now, not the
        ' first pass's snapshot.
        subGetFolderAllTxtFileName(Me.setting_folder, Me.saFilePathArray)
        If flg_file_exist = True Then
            Dim tmpFileName(saFilePathArray.Length - 1) As String
            Dim b As UInt16
            For i = 0 To tmpFileName.GetUpperBound(0)
                Dim LastNum As Int16
                LastNum = InStrRev(saFilePathArray(i), Path.DirectorySeparatorChar)
                tmpFileName(i) = Replace(Strings.Right(saFilePathArray(i), saFilePathArray(i).Length - LastNum), ".txt", "")
            Next i
            ' stale_index holds the indexes of stale items, at most 101 of them.
            Dim stale_index(100) As UInt16
            Dim stale_count As UInt16 = 0
            ' Walks the list items from index 2 and records the index of each one that matches no
            ' current file name.
            For b = 2 To ComboBox2.Items.Count - 1
                Dim flg_repeat As Boolean = False
                For u As Integer = 0 To tmpFileName.GetUpperBound(0)
                    If ComboBox2.Items.Item(b) = tmpFileName(u) Then
                        flg_repeat = True
                    End If
                Next u
                If flg_repeat = False Then
                    stale_index(stale_count) = b
                    stale_count = stale_count + 1
                End If
            Next
            If stale_count >= 1 Then
                ' Items are removed from the highest recorded index down, so the lower indexes
                ' still in stale_index keep pointing at the same items.
                For c As Int16 = stale_count - 1 To 0 Step -1
                    ' Removes by value, taking the first item equal to the one at the recorded
                    ' index.
                    ComboBox2.Items.Remove(ComboBox2.Items.Item(stale_index(c)))
                Next c
            End If
        Else
            ' With no files found, everything after the first two items is removed, last first.
            ' For 5 items, indexes 4, 3 and 2 go in that order.
            Dim item_count As Int16 = ComboBox2.Items.Count
            If item_count = 2 Then : Exit Sub
            Else
                For d As Int16 = item_count - 1 To 2 Step -1
                    ComboBox2.Items.RemoveAt(d)
                Next d
            End If
        End If
    End Sub

    ''' <summary>
    ''' The same sequence repeats in all twelve preset handlers, and its order matters.
    ''' button_back_image must be set before Disable_Other_12_Button reads it. Disable_User_Button
    ''' disables all four user buttons, and then only this row's is re-enabled, so Disable_Button
    ''' finds it as the enabled one. User_Heli_Type is assigned only after Open_setting_Click
    ''' returns, so during that call it still holds the previous code.
    ''' </summary>
    Private Sub _700_Pro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _700_Pro.Click
        button_back_image = 0
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _700_User.Enabled = True
        _700_User.BackgroundImage = My.Resources.select_p
        _700_User.ForeColor = Color.Yellow
        Call Disable_Button()
        ' fname carries the preset path into Open_setting_Click and is reset to "" on the next
        ' line.
        fname = "C:\My_setting\3GX\ALIGN_sys\700_Pro.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 0
    End Sub

    Private Sub _700_Normal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _700_Normal.Click
        button_back_image = 1
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _700_User.Enabled = True
        _700_User.BackgroundImage = My.Resources.select_p
        _700_User.ForeColor = Color.Yellow
        Call Disable_Button()
        fname = "C:\My_setting\3GX\ALIGN_sys\700_Nor.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 1
    End Sub

    Private Sub _700_Starter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _700_Starter.Click
        button_back_image = 2
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _700_User.Enabled = True
        _700_User.BackgroundImage = My.Resources.select_p
        _700_User.ForeColor = Color.Yellow
        Call Disable_Button()
        fname = "C:\My_setting\3GX\ALIGN_sys\700_Beng.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 2
    End Sub

    ''' <summary>
    ''' The 500 row's three handlers load files whose names begin with 600, not 500.
    ''' </summary>
    Private Sub _500_Pro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _500_Pro.Click
        button_back_image = 4
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _500_User.Enabled = True
        _500_User.BackgroundImage = My.Resources.select_p
        _500_User.ForeColor = Color.Yellow
        Call Disable_Button()
        fname = "C:\My_setting\3GX\ALIGN_sys\600_Pro.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 4
    End Sub

    Private Sub _500_Normal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _500_Normal.Click
        button_back_image = 5
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _500_User.Enabled = True
        _500_User.BackgroundImage = My.Resources.select_p
        _500_User.ForeColor = Color.Yellow
        Call Disable_Button()
        fname = "C:\My_setting\3GX\ALIGN_sys\600_Nor.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 5
    End Sub

    Private Sub _500_Starter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _500_Starter.Click
        button_back_image = 6
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _500_User.Enabled = True
        _500_User.BackgroundImage = My.Resources.select_p
        _500_User.ForeColor = Color.Yellow
        Call Disable_Button()
        fname = "C:\My_setting\3GX\ALIGN_sys\600_Beng.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 6
    End Sub

    ''' <summary>
    ''' The 450 row uses codes 8 to 10 and enables _450_User.
    ''' </summary>
    Private Sub _450_Pro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _450_Pro.Click
        button_back_image = 8
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _450_User.Enabled = True
        _450_User.BackgroundImage = My.Resources.select_p
        _450_User.ForeColor = Color.Yellow
        Call Disable_Button()
        fname = "C:\My_setting\3GX\ALIGN_sys\450_Pro.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 8
    End Sub

    Private Sub _450_Normal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _450_Normal.Click
        button_back_image = 9
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _450_User.Enabled = True
        _450_User.BackgroundImage = My.Resources.select_p
        _450_User.ForeColor = Color.Yellow
        Call Disable_Button()
        fname = "C:\My_setting\3GX\ALIGN_sys\450_Nor.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 9
    End Sub

    Private Sub _450_Starter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _450_Starter.Click
        button_back_image = 10
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _450_User.Enabled = True
        _450_User.BackgroundImage = My.Resources.select_p
        _450_User.ForeColor = Color.Yellow
        Call Disable_Button()
        fname = "C:\My_setting\3GX\ALIGN_sys\450_Beng.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 10
    End Sub

    ''' <summary>
    ''' The 250 row uses codes 12 to 14 and enables _250_User.
    ''' </summary>
    Private Sub _250_Pro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _250_Pro.Click
        button_back_image = 12
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _250_User.Enabled = True
        _250_User.BackgroundImage = My.Resources.select_p
        _250_User.ForeColor = Color.Yellow
        Call Disable_Button()
        fname = "C:\My_setting\3GX\ALIGN_sys\250_Pro.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 12
    End Sub

    Private Sub _250_Normal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _250_Normal.Click
        button_back_image = 13
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _250_User.Enabled = True
        _250_User.BackgroundImage = My.Resources.select_p
        _250_User.ForeColor = Color.Yellow
        Call Disable_Button()
        fname = "C:\My_setting\3GX\ALIGN_sys\250_Nor.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 13
    End Sub

    Private Sub _250_Starter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _250_Starter.Click
        button_back_image = 14
        Call Disable_Other_12_Button()
        Call fold_setting()
        Call Disable_User_Button()
        _250_User.Enabled = True
        _250_User.BackgroundImage = My.Resources.select_p
        _250_User.ForeColor = Color.Yellow
        Call Disable_Button()
        fname = "C:\My_setting\3GX\ALIGN_sys\250_Beng.txt"
        Call Open_setting_Click(sender, e)
        fname = ""
        User_Heli_Type = 14
    End Sub
    ''' <summary>
    ''' Gives all twelve buttons their unselected image first. Then only the button whose code
    ''' matches button_back_image gets the selected image. Pro, Normal and Starter each have their
    ''' own image pair. Codes 3, 7, 11, 15 or any other value leave every button unselected.
    ''' </summary>
    Public Sub Disable_Other_12_Button()
        _700_Pro.BackgroundImage = My.Resources.select_03c
        _500_Pro.BackgroundImage = My.Resources.select_03c
        _450_Pro.BackgroundImage = My.Resources.select_03c
        _250_Pro.BackgroundImage = My.Resources.select_03c
        _700_Normal.BackgroundImage = My.Resources.select_02c
        _500_Normal.BackgroundImage = My.Resources.select_02c
        _450_Normal.BackgroundImage = My.Resources.select_02c
        _250_Normal.BackgroundImage = My.Resources.select_02c
        _700_Starter.BackgroundImage = My.Resources.select_01c
        _500_Starter.BackgroundImage = My.Resources.select_01c
        _450_Starter.BackgroundImage = My.Resources.select_01c
        _250_Starter.BackgroundImage = My.Resources.select_01c
        Select Case button_back_image
            Case 0
                _700_Pro.BackgroundImage = My.Resources.select_03b
            Case 1
                _700_Normal.BackgroundImage = My.Resources.select_02b
            Case 2
                _700_Starter.BackgroundImage = My.Resources.select_01b
            Case 4
                _500_Pro.BackgroundImage = My.Resources.select_03b
            Case 5
                _500_Normal.BackgroundImage = My.Resources.select_02b
            Case 6
                _500_Starter.BackgroundImage = My.Resources.select_01b
            Case 8
                _450_Pro.BackgroundImage = My.Resources.select_03b
            Case 9
                _450_Normal.BackgroundImage = My.Resources.select_02b
            Case 10
                _450_Starter.BackgroundImage = My.Resources.select_01b
            Case 12
                _250_Pro.BackgroundImage = My.Resources.select_03b
            Case 13
                _250_Normal.BackgroundImage = My.Resources.select_02b
            Case 14
                _250_Starter.BackgroundImage = My.Resources.select_01b

        End Select
    End Sub
    ''' <summary>
    ''' Setting User_Click_flg True means the next user click's show_adv_setting call flips it to
    ''' False while it shows the tabs.
    ''' </summary>
    Public Sub Disable_User_Button()
        _700_User.Enabled = False
        _500_User.Enabled = False
        _450_User.Enabled = False
        _250_User.Enabled = False
        User_Click_flg = True
    End Sub
    ''' <summary>
    ''' Checks 700, 500, 450 and 250 in that order. The first enabled button is kept, and the other
    ''' three are disabled and greyed. If none is enabled, nothing changes, and the kept button's
    ''' own image is never touched.
    ''' </summary>
    Public Sub Disable_Button()
        If _700_User.Enabled = True Then
            _500_User.Enabled = False
            _450_User.Enabled = False
            _250_User.Enabled = False
            _500_User.BackgroundImage = My.Resources.select_g
            _450_User.BackgroundImage = My.Resources.select_g
            _250_User.BackgroundImage = My.Resources.select_g
        ElseIf _500_User.Enabled = True Then
            _700_User.Enabled = False
            _450_User.Enabled = False
            _250_User.Enabled = False
            _700_User.BackgroundImage = My.Resources.select_g
            _450_User.BackgroundImage = My.Resources.select_g
            _250_User.BackgroundImage = My.Resources.select_g
        ElseIf _450_User.Enabled = True Then
            _700_User.Enabled = False
            _500_User.Enabled = False
            _250_User.Enabled = False
            _700_User.BackgroundImage = My.Resources.select_g
            _500_User.BackgroundImage = My.Resources.select_g
            _250_User.BackgroundImage = My.Resources.select_g
        ElseIf _250_User.Enabled = True Then
            _700_User.Enabled = False
            _500_User.Enabled = False
            _450_User.Enabled = False
            _700_User.BackgroundImage = My.Resources.select_g
            _500_User.BackgroundImage = My.Resources.select_g
            _450_User.BackgroundImage = My.Resources.select_g
        End If
    End Sub
    ''' <summary>
    ''' Hides the advanced tabs at indexes 6 to 9, so Main_Group must have at least ten tabs.
    ''' </summary>
    Public Sub fold_setting()
        Main_Group.Tabs(6).Visible = False
        Main_Group.Tabs(7).Visible = False
        Main_Group.Tabs(8).Visible = False
        Main_Group.Tabs(9).Visible = False
    End Sub

    ''' <summary>
    ''' Each tab flips on its own, so tabs left out of step by other code stay out of step. The read
    ''' flag suppresses exactly one User_Click_flg flip and is then cleared.
    ''' </summary>
    Public Sub show_adv_setting()
        Main_Group.Tabs(6).Visible = Not Main_Group.Tabs(6).Visible
        Main_Group.Tabs(7).Visible = Not Main_Group.Tabs(7).Visible
        Main_Group.Tabs(8).Visible = Not Main_Group.Tabs(8).Visible
        Main_Group.Tabs(9).Visible = Not Main_Group.Tabs(9).Visible
        If read_btn_click_for_user_Flg = False Then
            User_Click_flg = Not User_Click_flg
        End If
        read_btn_click_for_user_Flg = False
    End Sub

    ''' <summary>
    ''' Forces the four advanced tabs visible and leaves both click flags unchanged.
    ''' </summary>
    Public Sub show_adv_setting_only()
        Main_Group.Tabs(6).Visible = True
        Main_Group.Tabs(7).Visible = True
        Main_Group.Tabs(8).Visible = True
        Main_Group.Tabs(9).Visible = True
    End Sub

    ''' <summary>
    ''' Toggles the advanced tabs and marks the 700 user code, 3. The image set from User_Click_flg
    ''' is then overwritten by the tab 6 check, so the final image is select_o when the tabs are
    ''' shown and select_p when they are hidden.
    ''' </summary>
    Private Sub _700_User_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _700_User.Click
        Call show_adv_setting()
        User_Heli_Type = 3
        Call FontBlack()
        If User_Click_flg = True Then
            _700_User.BackgroundImage = My.Resources.select_p
        Else
            _700_User.BackgroundImage = My.Resources.select_o
        End If
        If Main_Group.Tabs(6).Visible = True Then
            _700_User.BackgroundImage = My.Resources.select_o
        Else
            _700_User.BackgroundImage = My.Resources.select_p
        End If
    End Sub

    ''' <summary>
    ''' Same as the 700 user button, with code 7.
    ''' </summary>
    Private Sub _500_User_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _500_User.Click
        Call show_adv_setting()
        User_Heli_Type = 7
        Call FontBlack()
        If User_Click_flg = True Then
            _500_User.BackgroundImage = My.Resources.select_p
        Else
            _500_User.BackgroundImage = My.Resources.select_o
        End If
        If Main_Group.Tabs(6).Visible = True Then
            _500_User.BackgroundImage = My.Resources.select_o
        Else
            _500_User.BackgroundImage = My.Resources.select_p
        End If
    End Sub

    ''' <summary>
    ''' Same as the 700 user button, with code 11.
    ''' </summary>
    Private Sub _450_User_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _450_User.Click
        Call show_adv_setting()
        User_Heli_Type = 11
        Call FontBlack()
        If User_Click_flg = True Then
            _450_User.BackgroundImage = My.Resources.select_p
        Else
            _450_User.BackgroundImage = My.Resources.select_o
        End If
        If Main_Group.Tabs(6).Visible = True Then
            _450_User.BackgroundImage = My.Resources.select_o
        Else
            _450_User.BackgroundImage = My.Resources.select_p
        End If
    End Sub

    ''' <summary>
    ''' Same as the 700 user button, with code 15.
    ''' </summary>
    Private Sub _250_User_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _250_User.Click
        Call show_adv_setting()
        User_Heli_Type = 15
        Call FontBlack()
        If User_Click_flg = True Then
            _250_User.BackgroundImage = My.Resources.select_p
        Else
            _250_User.BackgroundImage = My.Resources.select_o
        End If
        If Main_Group.Tabs(6).Visible = True Then
            _250_User.BackgroundImage = My.Resources.select_o
        Else
            _250_User.BackgroundImage = My.Resources.select_p
        End If
    End Sub

    ''' <summary>
    ''' While next_click_Flg is set, tab changes leave Line_step untouched.
    ''' </summary>
    Private Sub Line_Tab_Group_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Line_Tab_Group.SelectedTabChanged
        If next_click_Flg = True Then
            Exit Sub
        End If
        ' Line_step is 1-based, so tabs 0 to 3 give 1 to 4. Any other tab keeps the last value.
        If Line_Tab_Group.Tabs(0).Selected = True Then
            Line_step = 1
        ElseIf Line_Tab_Group.Tabs(1).Selected = True Then
            Line_step = 2
        ElseIf Line_Tab_Group.Tabs(2).Selected = True Then
            Line_step = 3
        ElseIf Line_Tab_Group.Tabs(3).Selected = True Then
            Line_step = 4
        Else
            ' Also leaves Line_step unchanged when no tab among 0 to 3 is selected.
            Exit Sub
        End If
    End Sub

End Class
