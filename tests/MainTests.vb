''' <summary>
''' Tests that the main form shows the shape path from paths.ini and starts the configured editor
''' with a shape file path. Each test writes the ini beside the assembly, then builds the form.
''' </summary>
Public Class MainTests
    Private ReadOnly Folder As String = Path.GetDirectoryName(GetType(main).Assembly.Location)

    Private Function MakeForm(ini As String) As main
        ' The first two tests assert without calling Show, so they expect the form to read this
        ' file when it is constructed.
        File.WriteAllText(Path.Combine(Folder, "paths.ini"), ini)
        Return New main()
    End Function

    <Fact>
    Public Sub StartShowsShapePathFromIni()
        Using form = MakeForm("[paths]" & vbLf & "shapePath = shapes" & vbLf & "exePath=editor" & vbLf)
            Assert.Equal("shapes", form.Controls("tx_shapePath").Text)
        End Using
    End Sub

    <Fact>
    Public Sub StartShowsDefaultWhenKeyIsMissing()
        Using form = MakeForm("[other]" & vbLf & "shapePath=shapes" & vbLf)
            Assert.Equal("error shape", form.Controls("tx_shapePath").Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpenStartsExeWithShapeFile()
        Dim record = Path.Combine(Folder, "received.txt")
        Dim editor = Path.Combine(Folder, "record-editor")
        File.Delete(record)
        ' The editor is a script that appends each argument it receives to the record file, one
        ' per line.
        File.WriteAllText(editor, "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" >> '" & record & "'" & vbLf)
        Process.Start("chmod", "+x " & editor).WaitForExit()
        Using form = MakeForm("[paths]" & vbLf & "shapePath=shape" & vbLf & "exePath=" & editor & vbLf)
            form.Show()
            form.Controls("tx_shapePath").Text = "other"
            For Each value In {10, 171}
                CType(form.Controls("num"), NumericUpDown).Value = value
                CType(form.Controls("bt_accept"), Button).PerformClick()
                ' Waiting here makes each launch finish writing before the next click or the final
                ' check.
                WaitForLines(record, If(value = 10, 1, 2))
            Next
        End Using
        ' The values 10 and 171 should become the hex suffixes 0A and AB, in the folder typed into
        ' the text box rather than the one from the ini.
        Assert.Equal({Folder & "\other\shape_0A.bin", Folder & "\other\shape_AB.bin"}, File.ReadAllLines(record))
    End Sub

    Private Shared Sub WaitForLines(file As String, count As Integer)
        Dim deadline = DateTime.Now.AddSeconds(10)
        ' On timeout this returns quietly, so the final assert reports the failure.
        While DateTime.Now < deadline AndAlso (Not IO.File.Exists(file) OrElse IO.File.ReadAllLines(file).Length < count)
            Threading.Thread.Sleep(50)
        End While
    End Sub
End Class
