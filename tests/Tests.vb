Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports System.Windows.Forms
Imports NUnit.Framework
Imports ObsaTix

' The program's forms, driven as a user drives them, from the menu on. The tests run in the
' program's folder (Application.StartupPath), where the build puts base.db, snd, aud and the stubs.
<TestFixture, Apartment(ApartmentState.STA)>
Public Class ProgramTests
    ''' <summary>
    ''' Setting a form to Nothing here disposes that default instance, and the next read builds a
    ''' new one, so each test gets fresh forms.
    ''' </summary>
    Private Shared ReadOnly Forms As ObsaTix.My.MyProject.MyForms = ObsaTix.My.MyProject.Forms

    <OneTimeSetUp>
    Public Sub FailOnErrorsInHandlers()
        ' Errors thrown inside event handlers while messages are pumped reach ThreadException;
        ' rethrowing them with their original stack fails the running test instead of leaving
        ' Windows Forms to report them.
        AddHandler Application.ThreadException, Sub(sender, e) ExceptionDispatchInfo.Capture(e.Exception).Throw()
    End Sub

    <SetUp>
    Public Sub StartInTheProgramsFolder()
        ' saverec passes a relative "rec\taskN.wav" path to MCI, and the tests read the same
        ' relative paths, so the current folder must be the program folder where CheckBox2 creates
        ' rec.
        Directory.SetCurrentDirectory(Application.StartupPath)
    End Sub

    <TearDown>
    Public Sub DisposeTheForms()
        Forms.Form2 = Nothing
        Forms.Form3 = Nothing
        Forms.Form4 = Nothing
        Forms.Form1 = Nothing
        ' Closes conn in case a test stopped while it was open, since the forms' next Open would
        ' otherwise fail.
        conn.Close()
        ' Removing rec makes checks such as the missing task4.wav start from an empty folder.
        If Directory.Exists("rec") Then Directory.Delete("rec", True)
    End Sub

    <Test>
    Public Sub MenuHasALinkForEachVariantOfEachExam()
        Forms.Form1.Show()
        ' The number before each text is the link's Left, one column per exam; the height is 28
        ' per row plus 100, with one row more than the longer list's variants (2 variants give
        ' 3*28+100).
        Assert.AreEqual({"12 Вариант 1", "12 Вариант 2", "150 Вариант 1", "150 Вариант 2"}, Links())
        Assert.AreEqual(3 * 28 + 100, Forms.Form1.Height)

        ' The new row lands in the column at x=12; rebuilding Form1 reads the table again.
        RunSql("insert into vars9 values (3)")
        Try
            Forms.Form1 = Nothing
            Forms.Form1.Show()
            Assert.AreEqual({"12 Вариант 1", "12 Вариант 2", "12 Вариант 3", "150 Вариант 1", "150 Вариант 2"}, Links())
            Assert.AreEqual(4 * 28 + 100, Forms.Form1.Height, "the longer list sets the height")
        Finally
            ' Deleting the row keeps the shared base.db the same for the other tests.
            RunSql("delete from vars9 where var = 3")
        End Try
    End Sub

    <Test>
    Public Sub OgeTestRecordsEachAnswerAndEndsOnTheRecordings()
        Dim test As Form4 = OpenVariant("linklabe9 2")
        Assert.AreEqual("ОГЭ Говорение Вариант 2", test.Text)
        Assert.IsNotNull(test.PictureBox1.Image)
        StringAssert.StartsWith("Every spring", test.Label4.Text)
        StringAssert.StartsWith("• where you travelled", test.Label17.Text)
        Assert.AreEqual({"aud\oge2_question.mp3", "aud\oge2_survey.mp3"}, {test.presurvey, test.survey})

        test.CheckBox2.Checked = True
        test.CheckBox3.Checked = True
        test.Button1.PerformClick()
        ' Tags are seconds left, counted down once per tick; this variant has three tasks.
        Assert.AreEqual({90, 120, 55, 330, 90, 120}, {test.prep1.Tag, test.ans1.Tag, test.prep2.Tag, test.ans2.Tag, test.prep3.Tag, test.ans3.Tag})
        ' CheckBox3 adds the pause before each task, so the panel shows only when the pause timer
        ' runs out.
        Assert.IsFalse(test.Task1.Visible, "the pause comes first")
        PumpUntil(Function() test.Task1.Visible)
        PumpUntil(Function() Forms.Form3.Visible)

        Assert.IsFalse(Forms.Form1.Visible)
        Assert.IsTrue(test.IsDisposed)
        ' Each answered task leaves a WAV file, whose header starts with "RIFF".
        For task = 1 To 3
            Assert.AreEqual("RIFF", File.ReadAllText("rec\task" & task & ".wav").Substring(0, 4))
        Next
        Assert.IsFalse(File.Exists("rec\task4.wav"))
        Dim results As Form3 = Forms.Form3
        Assert.IsTrue(results.GroupBox1.Visible)
        Assert.IsTrue(results.Button5.Visible)
        Assert.IsFalse(results.Label4.Visible Or results.Button6.Visible)
        results.Button3.PerformClick()
        ' Pumping for half a second lets any error raised by playback or its handlers surface.
        Pump(500)

        results.Close()
        Assert.IsTrue(Forms.Form1.Visible, "closing the results brings back the menu")
        Forms.Form1.Close()
        Assert.IsFalse(Directory.Exists("rec"), "leaving the program removes the recordings")
    End Sub

    <Test>
    Public Sub OgeTestWithoutRecordingShowsNoRecordings()
        Dim test As Form4 = OpenVariant("linklabe9 1")
        StringAssert.StartsWith("Many people", test.Label4.Text)
        test.Button1.PerformClick()
        ' Without the pause option the first panel shows at once.
        Assert.IsTrue(test.Task1.Visible, "no pause")
        PumpUntil(Function() Forms.Form3.Visible)
        ' GroupBox1 is shown only when recording was on.
        Assert.IsFalse(Forms.Form3.GroupBox1.Visible)
    End Sub

    <Test>
    Public Sub ClosingATestMidwayBringsBackTheMenu()
        Dim test As Form4 = OpenVariant("linklabe9 1")
        test.Button1.PerformClick()
        PumpUntil(Function() test.task2.Visible)
        test.Close()
        Assert.IsTrue(Forms.Form1.Visible)
        ' The last answer timer never ran out, so the results form stays hidden.
        Assert.IsFalse(Forms.Form3.Visible)
    End Sub

    <Test>
    Public Sub EgeTestRunsFourTasksAndEndsOnTheRecordings()
        Dim test As Form2 = OpenVariant("linklabe 2")
        Assert.AreEqual("ЕГЭ Говорение Вариант 2", test.Text)
        StringAssert.StartsWith("Volcanoes", test.Label4.Text)
        StringAssert.StartsWith("1) location of the shop", test.Label10.Text)
        StringAssert.StartsWith("How do you usually get to school?", test.Label17.Text)
        StringAssert.Contains("Places to live", test.Label12.Text)

        test.CheckBox2.Checked = True
        test.CheckBox3.Checked = True
        test.Button1.PerformClick()
        Assert.AreEqual({90, 90, 90, 100, 90, 120, 90, 120}, {test.prep1.Tag, test.ans1.Tag, test.prep2.Tag, test.ans2.Tag, test.prep3.Tag, test.ans3.Tag, test.prep4.Tag, test.ans4.Tag})
        ' Waiting for the fourth panel first proves all four tasks ran in turn before the results
        ' form appears.
        PumpUntil(Function() test.task4.Visible)
        PumpUntil(Function() Forms.Form3.Visible)

        Assert.IsFalse(Forms.Form1.Visible)
        For task = 1 To 4
            Assert.AreEqual("RIFF", File.ReadAllText("rec\task" & task & ".wav").Substring(0, 4))
        Next
        Assert.IsTrue(Forms.Form3.GroupBox1.Visible)
        Assert.IsTrue(Forms.Form3.Label4.Visible And Forms.Form3.Button6.Visible)
    End Sub

    ''' <summary>Shows the menu, clicks the named link and returns the test form it opened, its timers made fast.</summary>
    Private Function OpenVariant(ByVal link As String) As Form
        Forms.Form1.Show()
        ' OnClick is protected, so reflection raises the link's Click as a user click would.
        Dim onClick = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        onClick.Invoke(Forms.Form1.Controls(link), {EventArgs.Empty})
        Assert.IsFalse(Forms.Form1.Visible, "the menu hides")
        ' Single fails the test unless exactly one test form is open.
        Dim test As Form = Application.OpenForms.Cast(Of Form).Single(Function(f) TypeOf f Is Form2 OrElse TypeOf f Is Form4)
        For Each field In test.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            ' A 1 ms interval keeps the tag countdowns the same length in ticks but makes a whole
            ' test finish in seconds.
            If field.FieldType Is GetType(Windows.Forms.Timer) Then CType(field.GetValue(test), Windows.Forms.Timer).Interval = 1
        Next
        Return test
    End Function

    ''' <summary>"x text" of each variant link of the menu, in order.</summary>
    Private Shared Function Links() As String()
        ' Ordering by length first puts multi-digit variant numbers after single-digit ones in the
        ' same column.
        Return Forms.Form1.Controls.OfType(Of LinkLabel)().Select(Function(l) l.Left & " " & l.Text).OrderBy(Function(s) s.Length).ThenBy(Function(s) s).ToArray()
    End Function

    Private Shared Sub RunSql(ByVal sql As String)
        conn.Open()
        Try
            ' The statement's result is ignored; opening and closing around it leaves conn closed,
            ' as filltest expects before its own Open.
            Call New OleDb.OleDbCommand(sql, conn).ExecuteScalar()
        Finally
            conn.Close()
        End Try
    End Sub

    Private Shared Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim clock = Diagnostics.Stopwatch.StartNew()
        Do Until done()
            ' Sixty seconds bounds a wait whose condition never comes true.
            If clock.Elapsed.TotalSeconds > 60 Then Assert.Fail("timed out")
            ' DoEvents runs the timers' ticks on this STA thread; Sleep(1) keeps the loop from
            ' spinning.
            Application.DoEvents()
            Thread.Sleep(1)
        Loop
    End Sub

    Private Shared Sub Pump(ByVal milliseconds As Integer)
        Dim clock = Diagnostics.Stopwatch.StartNew()
        ' A fixed wait that still handles messages, built on the same loop.
        PumpUntil(Function() clock.ElapsedMilliseconds > milliseconds)
    End Sub
End Class
