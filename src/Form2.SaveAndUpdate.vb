' Saves the form's current settings to a text file and starts an update program. Saving first
' copies the form's inputs into _Data_Str through Collect_User_Data. It then turns the 23 Setting
' values plus User_Heli_Type into strings and writes them one per line to a file the user picks.
' Updating releases the RS232 port if it is open, asks for an .exe, starts it and closes this
' form. Both handlers do nothing further when their file dialog returns an empty FileName.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

#Region " Save and update "
    ''' <summary>
    ''' Filled by Collect_User_Data and read field by field when saving.
    ''' </summary>
    Public _Data_Str As Data_Str
   
    Private Sub ToolStrip_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Save.Click
        'Save to file
        Call Collect_User_Data()     'GUI data to structure

        ' Slots 0 to 22 hold Setting.index0 to index22, and slot 23 holds the heli type.
        Dim Str_Data(23) As String
        Dim Buffer_tmp As String

        Try
            Str_Data(0) = _Data_Str.Setting.index0.ToString
            Str_Data(1) = _Data_Str.Setting.index1.ToString
            Str_Data(2) = _Data_Str.Setting.index2.ToString
            Str_Data(3) = _Data_Str.Setting.index3.ToString
            Str_Data(4) = _Data_Str.Setting.index4.ToString
            Str_Data(5) = _Data_Str.Setting.index5.ToString
            Str_Data(6) = _Data_Str.Setting.index6.ToString
            Str_Data(7) = _Data_Str.Setting.index7.ToString
            Str_Data(8) = _Data_Str.Setting.index8.ToString
            Str_Data(9) = _Data_Str.Setting.index9.ToString
            Str_Data(10) = _Data_Str.Setting.index10.ToString
            Str_Data(11) = _Data_Str.Setting.index11.ToString
            Str_Data(12) = _Data_Str.Setting.index12.ToString
            Str_Data(13) = _Data_Str.Setting.index13.ToString
            Str_Data(14) = _Data_Str.Setting.index14.ToString
            Str_Data(15) = _Data_Str.Setting.index15.ToString
            Str_Data(16) = _Data_Str.Setting.index16.ToString
            Str_Data(17) = _Data_Str.Setting.index17.ToString
            Str_Data(18) = _Data_Str.Setting.index18.ToString
            Str_Data(19) = _Data_Str.Setting.index19.ToString
            Str_Data(20) = _Data_Str.Setting.index20.ToString
            Str_Data(21) = _Data_Str.Setting.index21.ToString
            Str_Data(22) = _Data_Str.Setting.index22.ToString
            Str_Data(23) = CStr(User_Heli_Type)

            ' ShowDialog's result is never checked, so a cancel is detected later only through an
            ' empty FileName after Reset.
            Dim PCsave_io As New SaveFileDialog
            PCsave_io.Reset()
            PCsave_io.InitialDirectory = "C:\My_setting\3GX"
            PCsave_io.Filter = "txt檔(*.txt)|*.txt"
            PCsave_io.RestoreDirectory = True
            PCsave_io.ShowDialog()

            ' Every value, including the last, ends with ";" and CRLF, giving 24 lines. For
            ' example, index0 = 5 and index1 = 12 make the file start with "5;" and then "12;".
            Buffer_tmp = Str_Data(0) & ";" & vbCrLf & _
                         Str_Data(1) & ";" & vbCrLf & _
                         Str_Data(2) & ";" & vbCrLf & _
                         Str_Data(3) & ";" & vbCrLf & _
                         Str_Data(4) & ";" & vbCrLf & _
                         Str_Data(5) & ";" & vbCrLf & _
                         Str_Data(6) & ";" & vbCrLf & _
                         Str_Data(7) & ";" & vbCrLf & _
                         Str_Data(8) & ";" & vbCrLf & _
                         Str_Data(9) & ";" & vbCrLf & _
                         Str_Data(10) & ";" & vbCrLf & _
                         Str_Data(11) & ";" & vbCrLf & _
                         Str_Data(12) & ";" & vbCrLf & _
                         Str_Data(13) & ";" & vbCrLf & _
                         Str_Data(14) & ";" & vbCrLf & _
                         Str_Data(15) & ";" & vbCrLf & _
                         Str_Data(16) & ";" & vbCrLf & _
                         Str_Data(17) & ";" & vbCrLf & _
                         Str_Data(18) & ";" & vbCrLf & _
                         Str_Data(19) & ";" & vbCrLf & _
                         Str_Data(20) & ";" & vbCrLf & _
                         Str_Data(21) & ";" & vbCrLf & _
                         Str_Data(22) & ";" & vbCrLf & _
                         Str_Data(23) & ";" & vbCrLf
                           
            ' Cancel leaves FileName empty, so nothing is written. WriteAllText replaces any
            ' existing file with that name.
            If PCsave_io.FileName <> "" Then
                System.IO.File.WriteAllText(PCsave_io.FileName, Buffer_tmp)
            End If

        Catch ex As Exception
            ' Any exception, whether from converting a value or from writing the file, ends the
            ' save with this one message.
            MsgBox("Error Value")
        End Try
    End Sub

    Private Sub Update_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update_Btn.Click
        ' The port is released before the other program starts and this form closes.
        If (RS232 IsNot Nothing AndAlso RS232.IsOpen) Then
            RS232.Close()
        End If
        OpenFileDialog1.Reset()
        OpenFileDialog1.InitialDirectory = "C:\My_setting\3GX\MiteTor\Update"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "exe檔(*.exe)|*.exe"
        DialogResult = OpenFileDialog1.ShowDialog()

        Dim filename As String = OpenFileDialog1.FileName
        ' In VB, comparing a string to Nothing with = is also true for an empty string, so a
        ' cancelled dialog returns here.
        If filename = Nothing Then
            Return
        End If
        ' The surrounding quotes keep a path containing spaces together as one command.
        Shell("""" & filename & """", AppWinStyle.NormalFocus)
        ' The form closes right after Shell starts the program, without waiting for it to finish.
        Close()
    End Sub

#End Region

End Class
