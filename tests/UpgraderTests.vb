Imports Upgrader

' The settings are one shared copy (module MK4Var), so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets a new instance, so every test starts with a fresh temporary folder and with the
''' shared settings reset to their defaults; Dispose removes the folder and all files the test
''' wrote.
''' </summary>
Public Class UpgraderTests
    Implements IDisposable

    Private ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ''' <summary>
    ''' Default.cfg beside the test assembly is the expected text of the settings block when every
    ''' value is at its default, and the save tests compare against it.
    ''' </summary>
    Private ReadOnly DefaultBlock As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Default.cfg"))

    Public Sub New()
        IO.Directory.CreateDirectory(Folder)
        ' An empty path makes ReadConf load the defaults, which is what
        ' DefaultAfterLoadBringsBackEveryValue checks.
        ReadConf("")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.Directory.Delete(Folder, True)
    End Sub

    ' Writes Name in the test folder: Text, with each of Changes ("old line", "new line") applied.
    Private Function MakeFile(ByVal Name As String, ByVal Text As String, ParamArray Changes() As String) As String
        Dim i As Integer
        ' Changes are read in pairs, so an odd count throws on the missing new line; the Contains
        ' check makes a test fail if Default.cfg no longer holds the old line, instead of the test
        ' silently writing the unchanged text.
        For i = 0 To Changes.Length - 1 Step 2
            Assert.Contains(Changes(i), Text)
            Text = Text.Replace(Changes(i), Changes(i + 1))
        Next
        MakeFile = IO.Path.Combine(Folder, Name)
        IO.File.WriteAllText(MakeFile, Text)
    End Function

    Private Function Saved() As String
        Dim SaveFile As String = IO.Path.Combine(Folder, "_saved.h")
        ' WriteCfg adds the block to whatever the file already holds, as the save tests show after
        ' CopyMain, so the old file is deleted first and the result is the block alone.
        If IO.File.Exists(SaveFile) Then IO.File.Delete(SaveFile)
        WriteCfg(SaveFile)
        Return IO.File.ReadAllText(SaveFile)
    End Function

    ''' <summary>
    ''' The second line carries the version that CopyMain rewrites. "Firmware Version V4.3.9" and
    ''' "Firmware Ver. V4.4.0 GC" are both 23 characters long, so the closing asterisk stays in its
    ''' column.
    ''' </summary>
    Private Const Header As String = "/*" & vbCrLf &
        " *   Firmware Version V4.3.9                                  *" & vbCrLf &
        " *   Other line" & vbCrLf

    ''' <summary>
    ''' Changes one float, one negative number, one string and two fields of the X motor, and leaves
    ''' the Y motor empty, so one load covers every kind of value.
    ''' </summary>
    Private Function ChangedFile() As String
        Return MakeFile("Configuration_Overall.h", Header & DefaultBlock,
            """pidkp0"": 0,", """pidkp0"": 0.05,",
            """Xhoming"": 0,", """Xhoming"": -1,",
            """customname"": ""0"",", """customname"": ""Stampante"",",
            """Xmotor"": {" & vbCrLf & vbTab & """name"": """"," & vbCrLf & vbTab & """step"": """",",
            """Xmotor"": {" & vbCrLf & vbTab & """name"": ""X""," & vbCrLf & vbTab & """step"": ""54"",")
    End Function

    <Fact>
    Public Sub StartFindsTheConfigurationInTheWorkingFolder()
        Dim WorkDir As String = CurDir()
        Dim Form As New frmMain
        ChangedFile()
        ' The folder is made current only after the file exists, and the Finally restores it and
        ' Arresto so later tests are not affected.
        ChDir(Folder)
        Try
            Form.Show()
            Assert.Equal(IO.Path.Combine(Folder, "Configuration_Overall.h"), Form.txtConfig.Text)
            Assert.True(Form.btnLoad.Enabled)
            Assert.True(Form.FlagDefault.Visible)
            Assert.False(Form.FlagLoad.Visible)
        Finally
            ChDir(WorkDir)
            Form.Close()
            Arresto = False
        End Try
    End Sub

    <Fact>
    Public Sub ExitSetsArrestoAndClosesTheWindow()
        Dim Form As New frmMain
        Arresto = False
        Form.Show()
        Form.btnExit.PerformClick()
        Assert.True(Arresto)
        Assert.True(Form.IsDisposed)
        Arresto = False
    End Sub

    <Fact>
    Public Sub SaveCopiesTheHeaderWithTheNewVersionThenTheBlock()
        Dim Source As String = MakeFile("Configuration_Overall.h", Header & DefaultBlock & "#endif" & vbCrLf)
        Dim Target As String = IO.Path.Combine(Folder, "_Configuration_Overall.h")

        ' The header is copied with the new version, but the "#endif" after the block is not,
        ' since the expected text ends with the block.
        CopyMain(Source, Target, False)
        WriteCfg(Target)
        Assert.Equal(" *   Firmware Ver. V4.4.0 GC                                  *", IO.File.ReadAllLines(Target)(1))
        Assert.Equal(Header.Replace(" *   Firmware Version V4.3.9       ", " *   Firmware Ver. V4.4.0 GC       ") & DefaultBlock, IO.File.ReadAllText(Target))
    End Sub

    <Fact>
    Public Sub SaveDatabaseOnlyWritesAnEmptyLineAndTheBlock()
        Dim Target As String = IO.Path.Combine(Folder, "_Configuration_Overall.h")

        ' With True and no source, only an empty line comes before the block.
        CopyMain("", Target, True)
        WriteCfg(Target)
        Assert.Equal(vbCrLf & DefaultBlock, IO.File.ReadAllText(Target))
    End Sub

    <Fact>
    Public Sub LoadReadsEveryKindOfValueAndWritesItBack()
        Dim Source As String = ChangedFile()

        Assert.True(ReadConf(Source))
        Assert.Equal(0.05F, k_pidkp0)
        Assert.Equal(-1.0F, k_Xhoming)
        Assert.Equal("Stampante", k_customname)
        Assert.Equal("X", k_Xmotor.name)
        Assert.Equal("54", k_Xmotor.Pstep)
        Assert.Equal("", k_Ymotor.name)
        ' Writing back a loaded file must give the source text without its header.
        Assert.Equal(IO.File.ReadAllText(Source).Replace(Header, ""), Saved())
    End Sub

    <Fact>
    Public Sub DefaultAfterLoadBringsBackEveryValue()
        ReadConf(ChangedFile())
        Assert.True(ReadConf(""))
        Assert.Equal(DefaultBlock, Saved())
    End Sub

    <Fact>
    Public Sub MissingKeyKeepsItsDefaultAndUnknownKeyIsSkipped()
        ReadConf(ChangedFile())
        Assert.True(ReadConf(MakeFile("Old.h", DefaultBlock,
            """pidkp0"": 0," & vbCrLf, "",
            """serial"": 0,", """unknownkey"": ""7""," & vbCrLf & """serial"": 2,")))
        ' pidkp0 is 0 rather than the 0.05 from the earlier load, so a successful read starts from
        ' the defaults; the unknown key is not written back.
        Assert.Equal(0.0F, k_pidkp0)
        Assert.Equal(2.0F, k_serial)
        Assert.Equal(DefaultBlock.Replace("""serial"": 0,", """serial"": 2,"), Saved())
    End Sub

    <Fact>
    Public Sub FileWithoutBlockReturnsFalseAndChangesNothing()
        ReadConf(ChangedFile())
        ' A file with no block returns False and keeps the values from the previous load.
        Assert.False(ReadConf(MakeFile("Empty.h", Header)))
        Assert.Equal(0.05F, k_pidkp0)
        Assert.Equal("X", k_Xmotor.name)
    End Sub

    <Fact>
    Public Sub DecimalReadsTheSameInAnItalianCulture()
        Dim Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' it-IT uses a decimal comma, so this checks that 0.05 is both read and written with a
        ' point.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
        Try
            ReadConf(ChangedFile())
            Assert.Equal(0.05F, k_pidkp0)
            Assert.Contains("""pidkp0"": 0.05,", Saved())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
    End Sub
End Class
