Public Class StartTests
    <Fact>
    Sub Start_OpensOnTheFirstTab()
        Using f As New Global.Theme_file_creator.main()
            Assert.Equal(0, f.TabControl1.SelectedIndex)
        End Using
    End Sub
End Class
