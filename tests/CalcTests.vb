Public Class CalcTests
    Private Shared Function Start() As cancan_calc
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        For Each name In {"zairyou.txt", "zairyou2.txt", "bswsdata.txt"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), Path.Combine(dir, name))
        Next
        Directory.SetCurrentDirectory(dir)
        Dim form As New cancan_calc
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartShowsFirstWeapon()
        Using form = Start()
            Assert.Equal(37, form.wpnlist.Items.Count)
            Assert.Equal("ナイフ", form.wpnlist.SelectedItem)
            Assert.Equal("鉄", form.zai1.Text)
        End Using
    End Sub
End Class
