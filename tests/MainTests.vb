Public Class MainTests
    Private ReadOnly Folder As String = Path.GetDirectoryName(GetType(main).Assembly.Location)

    Private Function MakeForm(ini As String) As main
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
End Class
