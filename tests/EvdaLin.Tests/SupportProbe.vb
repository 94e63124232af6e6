Public Class SupportProbe
    <Fact>
    Public Sub Probe()
        IO.File.WriteAllText("/tmp/bd.txt", AppDomain.CurrentDomain.BaseDirectory)
        FreshDatabases()
        IO.File.WriteAllText("/tmp/bd.txt", AppDomain.CurrentDomain.BaseDirectory)
        Assert.Equal(2, Rows("interopt", "select * from Emppassname").Rows.Count)
        Using d As New Dialogs(DialogResult.No)
            Assert.Equal(MsgBoxResult.No, MsgBox("Sure?", MsgBoxStyle.YesNo, "T"))
            MsgBox("Done")
            Assert.Equal({"Sure?", "Done"}, d.Seen)
        End Using
    End Sub
End Class
