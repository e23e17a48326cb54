' Builds the variant picker, one link per row in two data tables, then opens the matching form
' with the chosen number. On load, loadvars fills the column at x=150 from table vars and
' loadvars9 fills the column at x=12 from table vars9. Each loader sets a count that Form1_Load
' uses to size the window. Clicking a link stores its number in glovar, shows Form2 or Form4, and
' hides this form. Closing the form deletes the rec folder.
Imports System.IO
Public Class Form1


    ''' <summary>
    ''' удаляет рабочую папку
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The Exists check stops Delete from throwing when the folder is absent, and True also
        ' removes its contents.
        If Directory.Exists(Application.StartupPath & "\rec") Then Directory.Delete(Application.StartupPath & "\rec", True)
    End Sub
    ''' <summary>
    ''' Each holds the row count plus one, because the loaders store the loop counter after its last
    ''' increment.
    ''' </summary>
    Dim varcount, varcount9 As Integer
    ''' <summary>
    ''' Загружаем иконку, считываем наличие вариантов
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Icon = My.Resources.Resources.icon2
        loadvars()
        loadvars9()
        ' With 3 rows in vars, varcount is 4 and the height is 4*28+100 = 212.
        If varcount > varcount9 Then
            Height = varcount * 28 + 100
        Else
            Height = varcount9 * 28 + 100
        End If
        CenterToParent()
    End Sub
    ''' <summary>
    ''' добавляем кнопки в ОГЭ
    ''' </summary>
    Private Sub loadvars9()
        ' conn must be closed on entry, since this opens it and closes it again after reading.
        conn.Open()
        Dim command As New OleDb.OleDbCommand("select * from vars9", conn)
        Dim adapter As New OleDb.OleDbDataAdapter(command)
        Dim dataset As New DataSet
        adapter.Fill(dataset)
        Dim I, Y As Integer
        Y = 40
        I = 1
        While I <= (dataset.Tables(0).Select.Length)
            Dim lnk As New LinkLabel
            lnk.Location = New Point(12, Y)
            lnk.Name = "linklabe9 " & I.ToString
            lnk.Text = "Вариант " & I.ToString
            lnk.Size = New Size(120, 24)
            lnk.Font = New Font("arial", 14)
            Y += 30
            ' Tag keeps the 1-based variant number that the click handler reads back.
            lnk.Tag = I
            Controls.Add(lnk)
            AddHandler lnk.Click, AddressOf UserButtonHandler9
            I += 1
        End While
        conn.Close()
        varcount9 = I
    End Sub
    ''' <summary>
    ''' добавляем кнопки в ЕГЭ
    ''' </summary>
    Private Sub loadvars()
        conn.Open()
        Dim command As New OleDb.OleDbCommand("select * from vars", conn)
        Dim adapter As New OleDb.OleDbDataAdapter(command)
        Dim dataset As New DataSet
        adapter.Fill(dataset)
        Dim I, Y As Integer
        Y = 40
        I = 1
        While I <= (dataset.Tables(0).Select.Length)
            Dim lnk As New LinkLabel
            lnk.Location = New Point(150, Y)
            lnk.Name = "linklabe " & I.ToString
            lnk.Text = "Вариант " & I.ToString
            lnk.Size = New Size(120, 24)
            lnk.Font = New Font("arial", 14)
            Y += 30
            lnk.Tag = I
            Controls.Add(lnk)
            AddHandler lnk.Click, AddressOf UserButtonHandler
            I += 1
        End While
        conn.Close()
        varcount = I
    End Sub
 
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        loadvars()
    End Sub

    ''' <summary>
    ''' Подпрограма открывает форм2 и скрывает форм1
    ''' </summary>
    Public Sub UserButtonHandler(ByVal sender As LinkLabel, ByVal e As System.EventArgs)
        glovar = sender.Tag
        Form2.Show()
        Hide()
    End Sub
    ''' <summary>
    ''' Подпрограма открывает форм4 и скрывает форм1
    ''' </summary>
    Public Sub UserButtonHandler9(ByVal sender As LinkLabel, ByVal e As System.EventArgs)
        ' glovar is assigned before Form4.Show, so the number is set before the form appears.
        glovar = sender.Tag
        Form4.Show()
        Hide()
    End Sub
End Class
