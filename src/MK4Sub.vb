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
        If DBase Then
            PrintLine(i, "")
        Else
            fn2 = FreeFile()
            FileOpen(fn2, FileIn, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            Line = LineInput(fn2)
            ' Copies header lines up to, but not including, the marker line; the input must
            ' contain that marker or reading runs past end of file.
            While Not Line.StartsWith("/* Below you will find")
                If Line.Contains("Firmware Version") Then
                    t = Math.Max(0, Len(Line))
                    Line = " *   Firmware Ver. V4.4.0 GC"
                    ' The new text is 28 characters, so padding keeps the closing "*" at the
                    ' original width: a 60-character line gets 31 spaces.
                    Line &= Space(t - 29) & "*"
                End If
                PrintLine(i, Line)
                Line = LineInput(fn2)
            End While
            FileClose(fn2)
        End If

        FileClose(i)
        Return True
    End Function

End Module
