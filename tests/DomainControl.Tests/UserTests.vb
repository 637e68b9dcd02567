''' <summary>The KULLANICILAR tab against the stand-in directory's seed.</summary>
Public Class UserTests

    ''' <summary>
    ''' With 30 days chosen, only burak and deniz are listed, column 1 holds the display name, and
    ''' the count label agrees.
    ''' </summary>
    <Fact>
    Public Sub StaleQueryListsEnabledUsersAndPassesOverNeverLoggedOn()
        Using window As New MainWindow()
            window.Connect()
            window.Form.Kcombo.SelectedItem = "30"
            window.Click(window.Form.Ksorgula)
            Assert.Equal({"burak", "deniz"}, MainWindow.Names(window.Form.lstuser).OrderBy(Function(n) n))
            Assert.Equal("Burak Stale", MainWindow.Row(window.Form.lstuser, "burak").SubItems(1).Text)
            Assert.Equal("2", window.Form.lblUserCount.Text)
            Assert.Empty(window.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' At the default day count, deleting burak succeeds, but deniz is locked out, so its delete
    ''' only warns; the requery shows deniz alone.
    ''' </summary>
    <Fact>
    Public Sub DeleteRemovesTheUserButKeepsALockedOutOne()
        Using window As New MainWindow()
            window.Connect()
            window.Click(window.Form.Ksorgula)
            MainWindow.Row(window.Form.lstuser, "burak").Selected = True
            window.Click(window.Form.Ksil)
            MainWindow.Row(window.Form.lstuser, "deniz").Selected = True
            window.Click(window.Form.Ksil)
            ' Ksil asked for no confirmation here: these two messages are the only ones.
            Assert.Equal({"Kullanıcı silindi.", "Kullanıcı hesabı kilitli."}, window.Messages)

            window.Click(window.Form.Ksorgula)
            Assert.Equal({"deniz"}, MainWindow.Names(window.Form.lstuser))
        End Using
    End Sub
End Class
