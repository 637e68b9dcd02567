''' <summary>The CİHAZLAR and TÜM CİHAZLAR tabs against the stand-in directory's seed.</summary>
Public Class ComputerTests

    ''' <summary>
    ''' With 30 chosen in Ccombo instead of the default 5, the stale query lists three of the five
    ''' seeded computers. Names are sorted before comparing, so the server's return order doesn't
    ''' matter, and an empty Messages shows no box came up.
    ''' </summary>
    <Fact>
    Public Sub StaleQueryListsComputersNotSeenForTheChosenDays()
        Using window As New MainWindow()
            window.Connect()
            window.Form.Ccombo.SelectedItem = "30"
            window.Click(window.Form.Csorgula)
            Assert.Equal({"PC-NEW", "PC-OLD", "PC-STALE"}, MainWindow.Names(window.Form.lstDevices).OrderBy(Function(n) n))
            Assert.Equal("3", window.Form.lblDeviceCount.Text)
            Assert.Empty(window.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AllComputersShowStatusAndAddress()
        Using window As New MainWindow()
            window.Connect()
            window.Click(window.Form.TmcSorgula)
            Dim list = window.Form.lstch
            Assert.Equal(5, list.Items.Count)
            Assert.Equal("5", window.Form.lblDeviceCount.Text)
            Assert.Equal("127.0.0.1", MainWindow.Row(list, "PC-OLD").SubItems(1).Text)
            Assert.Equal("Aktif", MainWindow.Row(list, "PC-OLD").SubItems(2).Text)
            Assert.Equal("pc-weeks.corp.invalid", MainWindow.Row(list, "PC-WEEKS").SubItems(1).Text)
            Assert.Equal("Pasif", MainWindow.Row(list, "PC-STALE").SubItems(2).Text)
            Assert.NotEmpty(window.Form.lblIpWarning.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnableMakesTheSelectedComputerActive()
        Using window As New MainWindow()
            window.Connect()
            window.Click(window.Form.TmcSorgula)
            MainWindow.Row(window.Form.lstch, "PC-STALE").Selected = True
            ' The status cell changes in place, without a new query, and exactly one box reports
            ' it.
            window.Click(window.Form.TmcAktifet)
            Assert.Equal("Aktif", MainWindow.Row(window.Form.lstch, "PC-STALE").SubItems(2).Text)
            Assert.Equal({"Cihaz Aktif edildi"}, window.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub DisableMakesTheSelectedComputerPassive()
        Using window As New MainWindow()
            window.Connect()
            window.Click(window.Form.Csorgula)
            MainWindow.Row(window.Form.lstDevices, "PC-OLD").Selected = True
            ' Cpasifet works the same way on the stale list's selected row.
            window.Click(window.Form.Cpasifet)
            Assert.Equal("Pasif", MainWindow.Row(window.Form.lstDevices, "PC-OLD").SubItems(2).Text)
            Assert.Equal({"Cihaz Pasif edildi"}, window.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub DeletedComputerIsGoneAndStaysGoneAfterAFilterChange()
        Using window As New MainWindow()
            window.Connect()
            window.Click(window.Form.Csorgula)
            MainWindow.Row(window.Form.lstDevices, "PC-OLD").Selected = True
            ' Csil first asks for confirmation, which the answerer accepts, so the success text is
            ' the last message, not the only one.
            window.Click(window.Form.Csil)
            Assert.Equal("Bilgisayar silindi.", window.Messages.Last())
            ' The name filter rebuilds the rows, and PC-OLD must not come back with them, nor in
            ' the fresh query that follows.
            window.Form.cihazara.Text = "PC"
            Assert.DoesNotContain("PC-OLD", MainWindow.Names(window.Form.lstDevices))

            window.Click(window.Form.TmcSorgula)
            Assert.DoesNotContain("PC-OLD", MainWindow.Names(window.Form.lstch))
            MainWindow.Row(window.Form.lstch, "PC-WEEKS").Selected = True
            window.Click(window.Form.TmcSil)
            ' Toggling TmcCheck on and off re-filters the list; the three names left are the five
            ' seeded minus the two deleted.
            window.Form.TmcCheck.Checked = True
            window.Form.TmcCheck.Checked = False
            Assert.Equal({"PC-NEW", "PC-RECENT", "PC-STALE"}, MainWindow.Names(window.Form.lstch).OrderBy(Function(n) n))
            ' A new query against the server also returns 3, so both deletions reached the
            ' directory.
            window.Click(window.Form.TmcSorgula)
            Assert.Equal(3, window.Form.lstch.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FiltersNarrowTheStaleList()
        Using window As New MainWindow()
            window.Connect()
            window.Click(window.Form.Csorgula)
            Dim list = window.Form.lstDevices
            ' The name box matches part of a name: WEEK leaves only PC-WEEKS.
            window.Form.cihazara.Text = "WEEK"
            Assert.Equal({"PC-WEEKS"}, MainWindow.Names(list))
            window.Form.cihazara.Text = ""
            window.Form.Chipara.Text = "127.0"
            Assert.Equal({"PC-OLD"}, MainWindow.Names(list))
            ' With Cchek set, only PC-STALE shows though the IP box still holds 127.0; clearing it
            ' brings back all four rows of the default five-day query.
            window.Form.Cchek.Checked = True
            Assert.Equal({"PC-STALE"}, MainWindow.Names(list))
            window.Form.Cchek.Checked = False
            Assert.Equal(4, list.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FiltersNarrowTheAllComputersList()
        Using window As New MainWindow()
            window.Connect()
            window.Click(window.Form.TmcSorgula)
            Dim list = window.Form.lstch
            ' Each change here leaves one row though the other box keeps its text: RECENT gives
            ' PC-RECENT, then 127.0 gives PC-OLD, then TmcCheck gives PC-STALE.
            window.Form.tmcAra.Text = "RECENT"
            Assert.Equal({"PC-RECENT"}, MainWindow.Names(list))
            window.Form.Tmipara.Text = "127.0"
            Assert.Equal({"PC-OLD"}, MainWindow.Names(list))
            window.Form.TmcCheck.Checked = True
            Assert.Equal({"PC-STALE"}, MainWindow.Names(list))
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordOrNoSelectionEndsInAWarning()
        Using window As New MainWindow()
            ' A wrong password makes both queries show the same connection message, and the stale
            ' list stays empty.
            window.Connect("wrong")
            window.Click(window.Form.Csorgula)
            window.Click(window.Form.TmcSorgula)
            Assert.Equal({"Bağlantı Sağlanamadı Bilgilerinizi Kontrol Edin", "Bağlantı Sağlanamadı Bilgilerinizi Kontrol Edin"}, window.Messages)
            Assert.Empty(window.Form.lstDevices.Items)

            window.Messages.Clear()
            ' With no row selected, Csil still asks to confirm and then asks for a selection,
            ' while Cpasifet and TmcAktifet each show a failure text: four boxes in this order.
            window.Click(window.Form.Csil)
            window.Click(window.Form.Cpasifet)
            window.Click(window.Form.TmcAktifet)
            Assert.Equal({"Seçili bilgisayarı silmek istediğinizden emin misiniz?", "Lütfen silmek için bir bilgisayar seçin.", "Pasifize etmek Hatalı", "Aktif etme Hatalı"}, window.Messages)
        End Using
    End Sub
End Class
