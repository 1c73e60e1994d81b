' Validates the gain fields of Form2. Each numeric text box is paired with a slider and an alarm
' label. A text change marks the data as user-changed, checks that the text is numeric and that
' its truncated value lies in that box's range, and records any failure in ErrorProvider1 and the
' alarm label. It then pushes the value into the slider, and a slider change writes its integer
' back as text, which runs the same checks again. Any failure disables Pro_value, which is
' re-enabled only through No_Error_Left, so it stays off while any box carries an error.
' Roll_EXP_Level and P1_t02 hold one value across two boxes and two sliders, and Hiller is also
' checked against Bell through their sum.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accepts 30 to 100 after truncation. For example, "25" first passes the numeric test and has
    ''' its error cleared, then the range test sets "Over Range.", disables Pro_value and shows
    ''' alarm02 again. Non-numeric text makes Int throw, so neither the colour nor the slider is
    ''' touched.
    ''' </summary>
    Private Sub Roll_P_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Roll_P.TextChanged
        ' Set on every pass, including passes raised by a slider writing back, so every edit path
        ' marks the form data as changed.
        User_Change_Data_Flg = True

        ' Non-numeric text disables Pro_value outright without asking about the other boxes, and
        ' alarm02 is left as it was; only the ErrorProvider mark records this case.
        If IsNumeric(Roll_P.Text) = False Then
            ErrorProvider1.SetError(Roll_P, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ' Clears the message and re-enables Pro_value unless another box is still flagged. The
            ' range check below runs afterwards, so a numeric but out-of-range value disables it
            ' again.
            ErrorProvider1.SetError(Roll_P, "")
            Pro_value.Enabled = No_Error_Left()
            alarm02.Visible = False
        End If

        Try
            ' Int truncates toward negative infinity, so "45.7" is checked as 45 and "-0.5" as -1.
            ' Held as Double, so a large entry such as "40000" is flagged too.
            Dim number As Double = Int(Roll_P.Text)
            ' Bounds are inclusive: 30 and 100 pass, "29.9" truncates to 29 and fails, and "100.5"
            ' truncates to 100 and passes.
            If number < 30 Or number > 100 Then
                ErrorProvider1.SetError(Roll_P, "Over Range.")
                Pro_value.Enabled = False
                alarm02.Visible = True
            End If
            ' Reached only when the text converted, so red marks any numeric edit, whether it is
            ' in range or not.
            Roll_P.ForeColor = Color.Red
            ' When the slider value changes, slide_Roll_P_ValueChanged runs and writes the text
            ' back.
            slide_Roll_P.Value = Int(Roll_P.Text)
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Mirrors the slider into Roll_P. That assignment raises Roll_P_TextChanged, so the range
    ''' check also runs for slider moves.
    ''' </summary>
    Private Sub slide_Roll_P_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Roll_P.ValueChanged
        User_Change_Data_Flg = True
        Roll_P.ForeColor = Color.Red
        Roll_P.Text = Int(slide_Roll_P.Value)

    End Sub

    ''' <summary>
    ''' Same checks as Roll_P with the same 30 to 100 range, reported through alarm03.
    ''' </summary>
    Private Sub Roll_I_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Roll_I.TextChanged
        User_Change_Data_Flg = True
        If IsNumeric(Roll_I.Text) = False Then
            ErrorProvider1.SetError(Roll_I, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Roll_I, "")
            Pro_value.Enabled = No_Error_Left()
            alarm03.Visible = False
        End If

        Try
            ' Any exception from this conversion or from the slider assignment below is swallowed
            ' by the empty Catch, so the text stays as typed and the slider keeps its previous
            ' position.
            Dim number As Double = Int(Roll_I.Text)
            If number < 30 Or number > 100 Then
                ErrorProvider1.SetError(Roll_I, "Over Range.")
                Pro_value.Enabled = False
                alarm03.Visible = True
            End If
            Roll_I.ForeColor = Color.Red
            slide_Roll_I.Value = Int(Roll_I.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writing Roll_I.Text raises Roll_I_TextChanged, which validates the new value and assigns it
    ''' back to slide_Roll_I.
    ''' </summary>
    Private Sub slide_Roll_I_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Roll_I.ValueChanged
        User_Change_Data_Flg = True
        Roll_I.ForeColor = Color.Red
        Roll_I.Text = Int(slide_Roll_I.Value)

    End Sub

    ''' <summary>
    ''' Same pattern with a range of 0 to 100 and alarm04: "0" passes, while "-1" is numeric but
    ''' fails the range test.
    ''' </summary>
    Private Sub Roll_D_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Roll_D.TextChanged
        User_Change_Data_Flg = True
        If IsNumeric(Roll_D.Text) = False Then
            ErrorProvider1.SetError(Roll_D, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Roll_D, "")
            Pro_value.Enabled = No_Error_Left()
            alarm04.Visible = False
        End If

        Try
            Dim number As Double = Int(Roll_D.Text)
            If number < 0 Or number > 100 Then
                ErrorProvider1.SetError(Roll_D, "Over Range.")
                Pro_value.Enabled = False
                alarm04.Visible = True
            End If
            Roll_D.ForeColor = Color.Red
            slide_Roll_D.Value = Int(Roll_D.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub slide_Roll_D_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Roll_D.ValueChanged
        User_Change_Data_Flg = True
        Roll_D.ForeColor = Color.Red
        Roll_D.Text = Int(slide_Roll_D.Value)

    End Sub

    ''' <summary>
    ''' Range is 0 to 5 after truncation: "5.9" becomes 5 and passes, while "6" fails and shows
    ''' alarm05.
    ''' </summary>
    Private Sub Roll_EXP_Level_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Roll_EXP_Level.TextChanged
        User_Change_Data_Flg = True

        ' P1_t02 receives the raw text, so an invalid entry is flagged on both boxes, with alarm10
        ' there and alarm05 here.
        P1_t02.Text = Roll_EXP_Level.Text
        If IsNumeric(Roll_EXP_Level.Text) = False Then
            ErrorProvider1.SetError(Roll_EXP_Level, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Roll_EXP_Level, "")
            Pro_value.Enabled = No_Error_Left()
            alarm05.Visible = False
        End If

        Try
            Dim number As Double = Int(Roll_EXP_Level.Text)
            If number < 0 Or number > 5 Then
                ErrorProvider1.SetError(Roll_EXP_Level, "Over Range.")
                Pro_value.Enabled = False
                alarm05.Visible = True
            End If
            Roll_EXP_Level.ForeColor = Color.Red
            ' Moving slide_Roll_EXP_Level raises its handler, which also moves slide32, so both
            ' boxes and both sliders end on the same integer.
            slide_Roll_EXP_Level.Value = Int(Roll_EXP_Level.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Updates slide32 before rewriting the text. slide32's handler sets this slider to the value
    ''' it already holds, and the text write re-validates through Roll_EXP_Level_TextChanged.
    ''' </summary>
    Private Sub slide_Roll_EXP_Level_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Roll_EXP_Level.ValueChanged
        User_Change_Data_Flg = True

        slide32.Value = slide_Roll_EXP_Level.Value

        Roll_EXP_Level.ForeColor = Color.Red
        Roll_EXP_Level.Text = Int(slide_Roll_EXP_Level.Value)


    End Sub


    Private Sub Ele_Cmd_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ele_Cmd.MouseHover

    End Sub

    ''' <summary>
    ''' Range 30 to 100, reported through alarm06.
    ''' </summary>
    Private Sub Ele_Cmd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ele_Cmd.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(Ele_Cmd.Text) = False Then
            ErrorProvider1.SetError(Ele_Cmd, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Ele_Cmd, "")
            Pro_value.Enabled = No_Error_Left()
            alarm06.Visible = False
        End If

        Try
            Dim number As Double = Int(Ele_Cmd.Text)
            If number < 30 Or number > 100 Then
                ErrorProvider1.SetError(Ele_Cmd, "Over Range.")
                Pro_value.Enabled = False
                alarm06.Visible = True
            End If
            Ele_Cmd.ForeColor = Color.Red
            ' If the slider's value changes here, its handler writes the integer back, so a typed
            ' "45.7" can be replaced by "45".
            slide_Ele_Cmd.Value = Int(Ele_Cmd.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub slide_Ele_Cmd_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Ele_Cmd.MouseHover

    End Sub

    ''' <summary>
    ''' Together with Ele_Cmd_TextChanged, this forms the text-to-slider round trip that every pair
    ''' in the file uses.
    ''' </summary>
    Private Sub slide_Ele_Cmd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Ele_Cmd.ValueChanged
        User_Change_Data_Flg = True

        Ele_Cmd.ForeColor = Color.Red
        Ele_Cmd.Text = Int(slide_Ele_Cmd.Value)

    End Sub

    ''' <summary>
    ''' Range 30 to 100, reported through alarm07.
    ''' </summary>
    Private Sub Ele_P_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ele_P.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(Ele_P.Text) = False Then
            ErrorProvider1.SetError(Ele_P, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Ele_P, "")
            ' Only the numeric branch can re-enable Pro_value, and the range test below can only
            ' disable it. The order of the two checks therefore decides the final state.
            Pro_value.Enabled = No_Error_Left()
            alarm07.Visible = False
        End If

        Try
            Dim number As Double = Int(Ele_P.Text)
            If number < 30 Or number > 100 Then
                ErrorProvider1.SetError(Ele_P, "Over Range.")
                Pro_value.Enabled = False
                alarm07.Visible = True
            End If
            Ele_P.ForeColor = Color.Red
            slide_Ele_P.Value = Int(Ele_P.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub slide_Ele_P_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Ele_P.ValueChanged
        User_Change_Data_Flg = True

        Ele_P.ForeColor = Color.Red
        Ele_P.Text = Int(slide_Ele_P.Value)

    End Sub

    ''' <summary>
    ''' Range 30 to 100, reported through alarm08.
    ''' </summary>
    Private Sub Ele_I_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ele_I.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(Ele_I.Text) = False Then
            ErrorProvider1.SetError(Ele_I, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Ele_I, "")
            Pro_value.Enabled = No_Error_Left()
            alarm08.Visible = False
        End If

        Try
            Dim number As Double = Int(Ele_I.Text)
            If number < 30 Or number > 100 Then
                ErrorProvider1.SetError(Ele_I, "Over Range.")
                Pro_value.Enabled = False
                alarm08.Visible = True
            End If
            Ele_I.ForeColor = Color.Red
            slide_Ele_I.Value = Int(Ele_I.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The text write re-runs Ele_I_TextChanged, so slider moves get the same range check as
    ''' typing.
    ''' </summary>
    Private Sub slide_Ele_I_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Ele_I.ValueChanged
        User_Change_Data_Flg = True

        Ele_I.ForeColor = Color.Red
        Ele_I.Text = Int(slide_Ele_I.Value)

    End Sub

    ''' <summary>
    ''' Range 0 to 100, reported through alarm09. A value of 0 is accepted here, unlike the
    ''' 30-minimum boxes.
    ''' </summary>
    Private Sub Ele_D_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ele_D.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(Ele_D.Text) = False Then
            ErrorProvider1.SetError(Ele_D, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Ele_D, "")
            Pro_value.Enabled = No_Error_Left()
            alarm09.Visible = False
        End If

        Try
            Dim number As Double = Int(Ele_D.Text)
            If number < 0 Or number > 100 Then
                ErrorProvider1.SetError(Ele_D, "Over Range.")
                Pro_value.Enabled = False
                alarm09.Visible = True
            End If
            Ele_D.ForeColor = Color.Red
            slide_Ele_D.Value = Int(Ele_D.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub slide_Ele_D_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Ele_D.ValueChanged
        User_Change_Data_Flg = True

        Ele_D.ForeColor = Color.Red
        Ele_D.Text = Int(slide_Ele_D.Value)
    End Sub

    ''' <summary>
    ''' Second view of the value in Roll_EXP_Level, with its own 0 to 5 check and alarm10. It drives
    ''' slide32 rather than a slider named after it.
    ''' </summary>
    Private Sub P1_t02_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles P1_t02.TextChanged
        User_Change_Data_Flg = True

        ' Copied before validation, mirroring the copy in Roll_EXP_Level_TextChanged.
        Roll_EXP_Level.Text = P1_t02.Text

        If IsNumeric(P1_t02.Text) = False Then
            ErrorProvider1.SetError(P1_t02, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(P1_t02, "")
            Pro_value.Enabled = No_Error_Left()
            alarm10.Visible = False
        End If

        Try
            Dim number As Double = Int(P1_t02.Text)
            If number < 0 Or number > 5 Then
                ErrorProvider1.SetError(P1_t02, "Over Range.")
                Pro_value.Enabled = False
                alarm10.Visible = True
            End If
            P1_t02.ForeColor = Color.Red
            ' slide32's handler also moves slide_Roll_EXP_Level, keeping both sliders aligned when
            ' this box is edited.
            slide32.Value = Int(P1_t02.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sets slide_Roll_EXP_Level first; that slider's handler then sets slide32 to the value it
    ''' already holds. The text write below re-runs P1_t02_TextChanged, which copies the value on to
    ''' Roll_EXP_Level.
    ''' </summary>
    Private Sub slide32_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide32.ValueChanged
        User_Change_Data_Flg = True

        slide_Roll_EXP_Level.Value = slide32.Value

        P1_t02.ForeColor = Color.Red
        P1_t02.Text = Int(slide32.Value)
    End Sub

    ''' <summary>
    ''' Range 30 to 100, reported through alarm11.
    ''' </summary>
    Private Sub Yaw_Cmd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Yaw_Cmd.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(Yaw_Cmd.Text) = False Then
            ErrorProvider1.SetError(Yaw_Cmd, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Yaw_Cmd, "")
            Pro_value.Enabled = No_Error_Left()
            alarm11.Visible = False
        End If

        Try
            Dim number As Double = Int(Yaw_Cmd.Text)
            If number < 30 Or number > 100 Then
                ErrorProvider1.SetError(Yaw_Cmd, "Over Range.")
                Pro_value.Enabled = False
                alarm11.Visible = True
            End If
            Yaw_Cmd.ForeColor = Color.Red
            slide_Yaw_Cmd.Value = Int(Yaw_Cmd.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub slide_Yaw_Cmd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Yaw_Cmd.ValueChanged
        User_Change_Data_Flg = True

        Yaw_Cmd.ForeColor = Color.Red
        Yaw_Cmd.Text = Int(slide_Yaw_Cmd.Value)
    End Sub

    ''' <summary>
    ''' Range 30 to 100, reported through alarm12.
    ''' </summary>
    Private Sub Yaw_P_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Yaw_P.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(Yaw_P.Text) = False Then
            ErrorProvider1.SetError(Yaw_P, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Yaw_P, "")
            Pro_value.Enabled = No_Error_Left()
            alarm12.Visible = False
        End If

        Try
            Dim number As Double = Int(Yaw_P.Text)
            If number < 30 Or number > 100 Then
                ErrorProvider1.SetError(Yaw_P, "Over Range.")
                Pro_value.Enabled = False
                alarm12.Visible = True
            End If
            Yaw_P.ForeColor = Color.Red
            slide_Yaw_P.Value = Int(Yaw_P.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub slide_Yaw_P_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Yaw_P.ValueChanged
        User_Change_Data_Flg = True

        Yaw_P.ForeColor = Color.Red
        Yaw_P.Text = Int(slide_Yaw_P.Value)
    End Sub

    ''' <summary>
    ''' Range 30 to 100, reported through alarm13.
    ''' </summary>
    Private Sub Yaw_I_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Yaw_I.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(Yaw_I.Text) = False Then
            ErrorProvider1.SetError(Yaw_I, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Yaw_I, "")
            Pro_value.Enabled = No_Error_Left()
            alarm13.Visible = False
        End If

        Try
            Dim number As Double = Int(Yaw_I.Text)
            If number < 30 Or number > 100 Then
                ErrorProvider1.SetError(Yaw_I, "Over Range.")
                Pro_value.Enabled = False
                alarm13.Visible = True
            End If
            Yaw_I.ForeColor = Color.Red
            slide_Yaw_I.Value = Int(Yaw_I.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub slide_Yaw_I_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Yaw_I.ValueChanged
        User_Change_Data_Flg = True

        Yaw_I.ForeColor = Color.Red
        Yaw_I.Text = Int(slide_Yaw_I.Value)

    End Sub

    ''' <summary>
    ''' Range 0 to 100, reported through alarm14.
    ''' </summary>
    Private Sub Yaw_D_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Yaw_D.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(Yaw_D.Text) = False Then
            ErrorProvider1.SetError(Yaw_D, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Yaw_D, "")
            Pro_value.Enabled = No_Error_Left()
            alarm14.Visible = False
        End If

        Try
            Dim number As Double = Int(Yaw_D.Text)
            If number < 0 Or number > 100 Then
                ErrorProvider1.SetError(Yaw_D, "Over Range.")
                Pro_value.Enabled = False
                alarm14.Visible = True
            End If
            Yaw_D.ForeColor = Color.Red
            slide_Yaw_D.Value = Int(Yaw_D.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub slide_Yaw_D_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Yaw_D.ValueChanged
        User_Change_Data_Flg = True

        Yaw_D.ForeColor = Color.Red
        Yaw_D.Text = Int(slide_Yaw_D.Value)

    End Sub

    ''' <summary>
    ''' Range 0 to 100, reported through alarm15.
    ''' </summary>
    Private Sub Yaw_Comp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Yaw_Comp.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(Yaw_Comp.Text) = False Then
            ErrorProvider1.SetError(Yaw_Comp, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Yaw_Comp, "")
            Pro_value.Enabled = No_Error_Left()
            alarm15.Visible = False
        End If

        Try
            Dim number As Double = Int(Yaw_Comp.Text)
            If number < 0 Or number > 100 Then
                ErrorProvider1.SetError(Yaw_Comp, "Over Range.")
                Pro_value.Enabled = False
                alarm15.Visible = True
            End If
            Yaw_Comp.ForeColor = Color.Red
            slide_Yaw_Comp.Value = Int(Yaw_Comp.Text)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub slide_Yaw_Comp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles slide_Yaw_Comp.ValueChanged
        User_Change_Data_Flg = True

        Yaw_Comp.ForeColor = Color.Red
        Yaw_Comp.Text = Int(slide_Yaw_Comp.Value)

    End Sub

    ''' <summary>
    ''' Range 0 to 100, reported through alarm23.
    ''' </summary>
    Private Sub RPM_Gain_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RPM_Gain.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(RPM_Gain.Text) = False Then
            ErrorProvider1.SetError(RPM_Gain, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(RPM_Gain, "")
            Pro_value.Enabled = No_Error_Left()
            alarm23.Visible = False
        End If

        Try
            Dim number As Double = Int(RPM_Gain.Text)
            If number < 0 Or number > 100 Then
                ErrorProvider1.SetError(RPM_Gain, "Over Range.")

                Pro_value.Enabled = False
                alarm23.Visible = True
            End If
            RPM_Gain.ForeColor = Color.Red
            slide_RPM_Gain.Value = Int(RPM_Gain.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the slider into RPM_Gain, whose handler then re-validates the value.
    ''' </summary>
    Private Sub slide_RPM_Gain_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slide_RPM_Gain.ValueChanged
        User_Change_Data_Flg = True

        RPM_Gain.ForeColor = Color.Red
        RPM_Gain.Text = Int(slide_RPM_Gain.Value)


    End Sub

    ''' <summary>
    ''' Toggles the option. When RPM_off_flg is True, the off image and Main_9_8_1_str are shown.
    ''' When RPM_off_flg is False, the on image and Main_9_8_0_str are shown.
    ''' </summary>
    Private Sub PictureBox39_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox39.Click
        ' Marked as a user change on every click, whichever way the option flips.
        User_Change_Data_Flg = True

        If Not RPM_off_flg Then
            PictureBox39.BackgroundImage = My.Resources.off
            Main_9_8.Text = Main_9_8_1_str
            ' Flipped after the display update in both branches, so RPM_off_flg always records the
            ' state now shown.
            RPM_off_flg = Not RPM_off_flg
        Else
            PictureBox39.BackgroundImage = My.Resources._on
            Main_9_8.Text = Main_9_8_0_str
            RPM_off_flg = Not RPM_off_flg
        End If
    End Sub


    ''' <summary>
    ''' Range is 30 to 80. alarm16 carries either the range message or the sum message, so its text
    ''' is set each time it is shown.
    ''' </summary>
    Private Sub Hiller_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hiller.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(Hiller.Text) = False Then
            ErrorProvider1.SetError(Hiller, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Hiller, "")
            Pro_value.Enabled = No_Error_Left()
            alarm16.Visible = False
        End If

        Try
            Dim number As Double = Int(Hiller.Text)

            If number < 30 Or number > 80 Then
                ErrorProvider1.SetError(Hiller, "Over Range.")
                Pro_value.Enabled = False
                ' Rewritten here because an earlier sum check may have left the sum message in
                ' alarm16.
                alarm16.Text = "Over Range."
                alarm16.Visible = True
            End If
            Hiller.ForeColor = Color.Red
            slide_Hiller.Value = Int(Hiller.Text)
        Catch ex As Exception
            ' A failed conversion or slider assignment skips the sum check, so a non-numeric
            ' Hiller is never combined with Bell.
            Exit Sub
        End Try

        ' Val keeps the fraction, so "80.5" fails here even though Int gave 80 and passed above.
        ' Leaving at this point keeps any sum mark on Bell unchanged.
        If Val(Hiller.Text) < 30 Or Val(Hiller.Text) > 80 Then Exit Sub
        ' Bell's text is read directly, and it must also lie within 30 to 80 before the pair is
        ' summed.
        If Val(Bell.Text) < 30 Or Val(Bell.Text) > 80 Then Exit Sub

        ' Val keeps fractions, so "40.5" and "38.4" sum to 78.9 and fail the band.
        sum = Val(Hiller.Text) + Val(Bell.Text)

        ' Both ends are inclusive: sums of 79 and 151 pass, 78 and 152 fail. Single values of 30
        ' to 80 give sums of 60 to 160, so the band is narrower than the single ranges on both
        ' sides.
        If sum > 151 Or sum < 79 Then
            ' A pair outside the band blocks Pro_value like a range failure.
            ErrorProvider1.SetError(Hiller, "79<She+Bell<151")
            alarm16.Text = "79<She+Bell<151"
            alarm16.Visible = True
            Pro_value.Enabled = False
        ElseIf ErrorProvider1.GetError(Bell) Like "79<*" Then
            ' The pair passes now, so the sum mark left on Bell by the earlier pair is cleared.
            ErrorProvider1.SetError(Bell, "")
            ' Bell's numeric or range errors do not match the "79<*" pattern. When one of those is
            ' present, it and alarm17 stay untouched.
            alarm17.Visible = False
            ' Recomputed after Bell's mark is cleared, so Pro_value returns only if no other box
            ' is still flagged.
            Pro_value.Enabled = No_Error_Left()
        End If


    End Sub
End Class
