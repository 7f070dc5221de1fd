Public Class MainTests
    <Fact>
    Public Sub BrowseRejectsOtherFile()
        Dim f = Global.NAV2017.My.Forms.main
        f.Show()
        Dim p = Path.Combine(Path.GetTempPath(), "Other.xml")
        File.WriteAllText(p, "<x/>")
        Dim seen = Answer("Open=" & p, "OK")
        f.browseforcsbutton.PerformClick()
        Assert.Contains("not a valid file", String.Join("|", seen))
        f.Close()
    End Sub
End Class
