Public Class Form3
    ''' <summary>
    ''' проигрывает запись ответа на задание, номер которого в Tag кнопки
    ''' </summary>
    Private Sub Play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button4.Click, Button5.Click, Button6.Click
        My.Computer.Audio.Play(Application.StartupPath & "\rec\task" & sender.Tag & ".wav")
    End Sub

    ''' <summary>
    ''' возврат в главное меню
    ''' </summary>
    Private Sub Form3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.Show()
    End Sub
End Class
