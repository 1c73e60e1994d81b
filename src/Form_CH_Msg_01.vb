''' <summary>
''' The confirmation dialog: PictureBox1 shows the question that the caller sets, and
''' msg_yes_no holds the answer once the dialog closes.
''' </summary>
Public Class Form_CH_Msg_01

    Public msg_yes_no As Boolean

    Private Sub Yes_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yes_Btn.Click
        msg_yes_no = True
        Close()
    End Sub

    Private Sub No_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles No_Btn.Click
        msg_yes_no = False
        Close()
    End Sub

End Class
