Module Module1
    ''' <summary>
    ''' соединение с базой вариантов, лежащей в папке программы
    ''' </summary>
    Public conn As New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\base.db")
    ''' <summary>
    ''' номер варианта, выбранного в меню
    ''' </summary>
    Public glovar As Integer

    Private Declare Function BASS_Init Lib "bass.dll" (ByVal device As Integer, ByVal freq As Integer, ByVal flags As Integer, ByVal win As IntPtr, ByVal clsid As IntPtr) As Boolean
    Private Declare Function BASS_StreamCreateFile Lib "bass.dll" (ByVal mem As Boolean, ByVal file As String, ByVal offset As Long, ByVal length As Long, ByVal flags As Integer) As Integer
    Private Declare Function BASS_ChannelPlay Lib "bass.dll" (ByVal handle As Integer, ByVal restart As Boolean) As Boolean
    Public Declare Function BASS_Free Lib "bass.dll" () As Boolean

    ''' <summary>
    ''' проигрывает mp3 файл через BASS; BASS_Free останавливает звук
    ''' </summary>
    Public Sub playmp3(ByVal file As String)
        BASS_Init(-1, 44100, 0, IntPtr.Zero, IntPtr.Zero)
        BASS_ChannelPlay(BASS_StreamCreateFile(False, file, 0, 0, 0), False)
    End Sub

    ''' <summary>
    ''' поле field задания task варианта testvar: из таблицы ОГЭ (quests9), если oge, иначе ЕГЭ (quests).
    ''' Соединение conn должно быть открыто.
    ''' </summary>
    Public Function getbdquests(ByVal testvar As Integer, ByVal task As Integer, ByVal field As String, ByVal oge As Boolean) As String
        Dim command As New OleDb.OleDbCommand("select " & field & " from " & If(oge, "quests9", "quests") & " where var = ? and task = ?", conn)
        command.Parameters.AddWithValue("", testvar)
        command.Parameters.AddWithValue("", task)
        Return command.ExecuteScalar().ToString
    End Function

    Public Declare Function record% Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength%, ByVal hwndCallback%)
    Public Sub RecAu()
        ' Every call uses the alias recsound, so each RecAu must be followed by saverec, or by the
        ' closing of the test form, both of which close it before the next task can open it again.
        record("open new Type waveaudio Alias recsound", "", 0, 0)
        record("set recsound time format ms bitspersample 16 channels 2 samplespersec 44100 bytespersec 192000 alignment 4", "", 0, 0)
        record("record recsound", "", 0, 0)
    End Sub
    Public Sub saverec(ByVal rec As String)
        ' The path is passed unquoted inside the MCI command string, so it must contain no spaces.
        record("save recsound " + rec, "", 0, 0)
        record("close recsound", "", 0, 0)

    End Sub

End Module
