Public Class Form2
    Public tts As Timer
    Public tasts As Panel
    ' таймеры подготовки и ответа и панели заданий, по порядку заданий
    Private preps, anss As Timer()
    Private tasks As Panel()

    Private Sub filltest(ByVal testvar As Integer)
        'Заполнение полей теста в зависимости от номера теста
        Try
            conn.Open()
        Catch ex As Exception
            MsgBox(ex.Message + conn.ConnectionString)
        End Try
        Label2.Text = getbdquests(testvar, 0, "qdesk", False) ' Заголовок
        Label4.Text = getbdquests(testvar, 0, "quest1", False) ' Текст
        Label9.Text = getbdquests(testvar, 1, "qdesk", False)
        Label10.Text = getbdquests(testvar, 1, "quest1", False)
        Label19.Text = getbdquests(testvar, 2, "qdesk", False)
        Label17.Text = getbdquests(testvar, 2, "quest1", False)
        Label12.Text = getbdquests(testvar, 3, "qdesk", False)
        Label13.Text = getbdquests(testvar, 3, "quest1", False)
        conn.Close()
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon2
        PictureBox1.Image = dll.img1
        Me.Text = "ЕГЭ Говорение " + "Вариант " + glovar.ToString
        preps = {prep1, prep2, prep3, prep4}
        anss = {ans1, ans2, ans3, ans4}
        tasks = {Task1, task2, task3, task4}
        filltest(glovar)
        Me.Size = New Size(welc.Size.Width, welc.Size.Height + 50)
        CenterToScreen()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '  button click to start , making time for each task
        prep1.Tag = 90
        ans1.Tag = 90
        prep2.Tag = 90
        ans2.Tag = 100
        prep3.Tag = 90
        ans3.Tag = 120
        prep4.Tag = 90
        ans4.Tag = 120

        My.Computer.Audio.Play(Application.StartupPath & "\snd\begin.wav")
        welc.Hide()
        If CheckBox1.Checked = False Then
            ' CheckBox1 (explanations) is kept for future updates
            starttask(0)
        End If
    End Sub

    ''' <summary>
    ''' показывает задание n (с нуля) и запускает его подготовку, после паузы, если она выбрана
    ''' </summary>
    Private Sub starttask(ByVal n As Integer)
        If CheckBox3.Checked = True Then
            tts = preps(n)
            tasts = tasks(n)
            tspt.Start()
        Else
            tasks(n).Show()
            preps(n).Start()
        End If
    End Sub

    Private Sub prep_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prep1.Tick, prep2.Tick, prep3.Tick, prep4.Tick
        ' prepare time for a task and auto start of the recording
        Dim prep As Timer = sender
        Dim d As New Date(TimeSpan.FromSeconds(prep.Tag).Ticks)
        Label5.Text = "Preparation: " + d.ToString("mm:ss")
        prep.Tag -= 1
        If prep.Tag = -1 Then
            prep.Stop()
            My.Computer.Audio.Play(Application.StartupPath & "\snd\speak.wav")
            anss(Array.IndexOf(preps, prep)).Start()
            If CheckBox2.Checked = True Then
                RecAu()
            End If
        End If
    End Sub

    Private Sub ans_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ans1.Tick, ans2.Tick, ans3.Tick, ans4.Tick
        ' time for answering, end of a task, saving the record, starting of the next task or of the mark assis
        Dim ans As Timer = sender
        Dim d As New Date(TimeSpan.FromSeconds(ans.Tag).Ticks)
        Label5.Text = d.ToString("mm:ss")
        ans.Tag -= 1
        If ans.Tag = -1 Then
            ans.Stop()
            Dim n As Integer = Array.IndexOf(anss, ans)
            If CheckBox2.Checked = True Then
                saverec("rec\task" & (n + 1) & ".wav")
            End If
            tasks(n).Hide()
            If n < 3 Then
                My.Computer.Audio.Play(Application.StartupPath & "\snd\next.wav")
                starttask(n + 1)
            Else
                If CheckBox2.Checked = True Then
                    Form3.GroupBox1.Show()
                End If
                ' Closing shows Form1, so it is hidden again and only Form3 stays on screen.
                Me.Close()
                Form1.Hide()
                Form3.Show()
            End If
        End If
    End Sub

    Private Sub tspt_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tspt.Tick
        ' pause between tasks: shows the time left, then the next task and its prepare timer
        Dim d As New Date(TimeSpan.FromSeconds(Me.tspt.Tag).Ticks)
        Label5.Text = "next task will start in " + d.ToString("mm:ss")
        Me.tspt.Tag -= 1
        If Me.tspt.Tag = -1 Then
            Me.tspt.Stop()
            Me.tspt.Tag = 5
            tasts.Show()
            tts.Start()
        End If
    End Sub

    Private Sub Form2_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Form closing to return to the main menu; a recording still open mid-answer is closed unsaved
        Me.Hide()
        Form1.Show()
        record("close recsound", "", 0, 0)
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If Not System.IO.Directory.Exists(Application.StartupPath + "\rec") Then System.IO.Directory.CreateDirectory(Application.StartupPath + "\rec")
    End Sub
End Class
