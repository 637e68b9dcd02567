''' <summary>
''' Checks the texts that Form1's Load takes from the language file on the main window, its tab
''' pages, its list columns and the Help window. With setting.ini missing they are Turkish, and with
''' it set to en-US they are English. It also checks that the Yardım and Hakkımda menus show their
''' windows.
''' </summary>
Public Class LanguageTests

    <Fact>
    Public Sub WithoutSettingTheWindowIsTurkish()
        Using window As New MainWindow()
            Dim form = window.Form
            Assert.Equal("Sorgula", form.Csorgula.Text)
            Assert.Equal("IP Adres / Domain", form.txtdomain.PlaceholderText)
            Assert.Equal("TÜM CİHAZLAR", form.TabP3.PageText)
            Assert.Equal("Cihaz İsimleri", form.lstch.Columns(0).Text)
            Assert.Equal("Görünen isim", form.lstuser.Columns(1).Text)
            Assert.StartsWith("Önce üstteki kutulara", window.Help.Gboxl1.Text)
            Assert.Equal("5", form.Ccombo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnglishSettingTranslatesTheWindowAndHelp()
        ' MainWindow writes setting.ini before showing the form and deletes it right after, so
        ' only this Load sees English.
        Using window As New MainWindow("en-US")
            Dim form = window.Form
            Assert.Equal("Query", form.Ksorgula.Text)
            Assert.Equal("ALL COMPUTERS", form.TabP3.PageText)
            Assert.Equal("Last Logon Time", form.lstDevices.Columns(3).Text)
            Assert.Equal("Computer Names", form.lstch.Columns(0).Text)
            Assert.Equal("Display Name", form.lstuser.Columns(1).Text)
            Assert.Equal("ENGLISH", form.İNGİLİZCETo.Text)
            Assert.Equal("Help", window.Help.Label1.Text)
            Assert.Equal("Tabs", window.Help.GBox1.Text)
            Assert.StartsWith("First type the domain", window.Help.Gboxl1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MenuOpensHelpAndAbout()
        Using window As New MainWindow()
            window.Form.YardımTo.PerformClick()
            window.Form.HakkımdaTo.PerformClick()
            Assert.True(window.Help.Visible)
            Assert.True(Global.DomainControl.My.MyProject.Forms.hakkimda.Visible)

            ' Close from code counts as user closing, so yardim only hides; the reopened window
            ' must still carry the Turkish texts Load set.
            window.Help.Close()
            window.Form.YardımTo.PerformClick()
            Assert.True(window.Help.Visible)
            Assert.Equal("Yardım", window.Help.Label1.Text)
            Assert.Equal("Sekmeler", window.Help.GBox1.Text)
            Assert.StartsWith("Önce üstteki kutulara", window.Help.Gboxl1.Text)
        End Using
    End Sub
End Class
