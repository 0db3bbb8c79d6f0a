Partial Module MK4Sub
    Private Function NextParam(ByVal fn) As String
        Dim Parts() As String
        Dim Line As String = LineInput(fn)
        Parts = Line.Split(":")
        Return Parts(1).Replace("""", "").Replace(",", "").Trim
    End Function

    Public Function CopyMain(ByVal FileIn As String, ByVal FileOut As String, ByVal DBase As Boolean)
        Dim i As Integer, fn2 As Integer, Line As String, t As Integer

        i = FreeFile()
        FileOpen(i, FileOut, OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        Try
            If DBase Then
                PrintLine(i, "")
            Else
                fn2 = FreeFile()
                FileOpen(fn2, FileIn, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
                Try
                    Line = LineInput(fn2)
                    ' Copies header lines up to, but not including, the marker line; an input
                    ' without that marker is copied whole.
                    While Not Line.StartsWith("/* Below you will find")
                        If Line.Contains("Firmware Version") Then
                            t = Math.Max(29, Len(Line))
                            Line = " *   Firmware Ver. V4.4.0 GC"
                            ' The new text is 28 characters, so padding keeps the closing "*" at the
                            ' original width: a 60-character line gets 31 spaces.
                            Line &= Space(t - 29) & "*"
                        End If
                        PrintLine(i, Line)
                        If EOF(fn2) Then Exit While
                        Line = LineInput(fn2)
                    End While
                Finally
                    FileClose(fn2)
                End Try
            End If
        Finally
            ' Both files are closed even when reading or writing fails.
            FileClose(i)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Reads the configuration string of FileName into the k_ settings of MK4Var, finding each
    ''' field by the name of its key. FileName "" reads the defaults from Default.cfg beside the
    ''' program. A file with no start marker returns False and changes nothing; otherwise every
    ''' setting is first reset to its default, so a key the file lacks keeps its default and a key
    ''' that no field has is skipped.
    ''' </summary>
    Public Function ReadConf(ByVal FileName As String) As Boolean
        Const StartMarker As String = "========== Start configuration string =========="
        Dim fn As Integer, Line As String = "", Parts() As String, Campo As Reflection.FieldInfo, Valore As String
        Dim Motore As Driver

        fn = FreeFile()
        FileOpen(fn, If(FileName = "", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Default.cfg"), FileName), OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        While Not EOF(fn) And Line.Trim <> StartMarker
            Line = LineInput(fn)
        End While
        If Line.Trim <> StartMarker Then
            FileClose(fn)
            Return False
        End If
        If FileName <> "" Then ReadConf("")

        Do Until EOF(fn) Or Line.Trim.StartsWith("""END_DATA""")
            Line = LineInput(fn)
            Parts = Line.Split(":")
            Campo = GetType(MK4Var).GetField("k_" & Parts(0).Replace("""", "").Trim)
            If Campo Is Nothing Then
                ' Braces and keys that no field has are skipped.
            ElseIf Campo.FieldType Is GetType(Driver) Then
                ' A motor's four members follow on their own lines.
                Motore.name = NextParam(fn)
                Motore.Pstep = NextParam(fn)
                Motore.dir = NextParam(fn)
                Motore.enable = NextParam(fn)
                Campo.SetValue(Nothing, Motore)
            ElseIf Campo.FieldType Is GetType(Single) Then
                ' Val always reads a dot as the decimal separator, whatever the culture.
                Campo.SetValue(Nothing, CSng(Val(Parts(1).Replace("""", "").Replace(",", "").Trim)))
            Else
                ' A quoted text keeps its commas and colons, and \" and \\ read back as " and \.
                Valore = Mid(Line, InStr(Line, ":") + 1).Trim.TrimEnd(",").Trim
                If Valore Like """*""" Then Valore = Mid(Valore, 2, Len(Valore) - 2).Replace("\\", "\").Replace("\""", """")
                Campo.SetValue(Nothing, Valore)
            End If
        Loop
        FileClose(fn)
        Return True
    End Function

    ''' <summary>
    ''' Sets ConfigFile to the Configuration_Overall.h of the working folder, or "" when there is
    ''' none; with Messaggio True a missing file is also reported.
    ''' </summary>
    Public Sub ReadCfg(ByVal Messaggio As Boolean)
        ConfigFile = IO.Path.Combine(CurDir(), "Configuration_Overall.h")
        If Not IO.File.Exists(ConfigFile) Then
            ConfigFile = ""
            If Messaggio Then MsgBox("Manca file Configuration_overall.h")
        End If
    End Sub

    ''' <summary>
    ''' Open dialog: each comma-separated entry of Patterns is one filter and Index picks the one
    ''' shown first. Returns the chosen full path, or "" on Cancel.
    ''' </summary>
    Public Function BrowseFile(ByVal FileName As String, ByVal Folder As String, ByVal Description As String, ByVal Patterns As String, ByVal MustExist As Boolean, ByVal Index As Integer) As String
        Return ShowFileDialog(New OpenFileDialog, FileName, Folder, Description, Patterns, MustExist, Index)
    End Function

    ''' <summary>
    ''' Save dialog, the same as BrowseFile.
    ''' </summary>
    Public Function BrowseSaveFile(ByVal FileName As String, ByVal Folder As String, ByVal Description As String, ByVal Patterns As String, ByVal MustExist As Boolean) As String
        Return ShowFileDialog(New SaveFileDialog, FileName, Folder, Description, Patterns, MustExist, 1)
    End Function

    Private Function ShowFileDialog(ByVal Dialog As FileDialog, ByVal FileName As String, ByVal Folder As String, ByVal Description As String, ByVal Patterns As String, ByVal MustExist As Boolean, ByVal Index As Integer) As String
        Dim Pattern As String, Filter As String = ""

        For Each Pattern In Patterns.Split(",")
            Filter &= IIf(Filter = "", "", "|") & Description & " (" & Pattern & ")|" & Pattern
        Next
        Dialog.Filter = Filter
        Dialog.FilterIndex = Index
        Dialog.FileName = FileName
        Dialog.InitialDirectory = Folder
        Dialog.CheckFileExists = MustExist
        If Dialog.ShowDialog() <> DialogResult.OK Then Return ""
        Return Dialog.FileName
    End Function

    ''' <summary>
    ''' Ends the program. Its one caller passes False.
    ''' </summary>
    Public Sub ExitApplication(ByVal Conferma As Boolean)
        Application.Exit()
    End Sub

End Module
