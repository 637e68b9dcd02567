' Runs a Windows Forms console that finds and manages stale Active Directory computers and users,
' using the domain and credentials typed into txtdomain, txtUsername and txtPassword. Form1_Load
' reads setting.ini to choose a language XML file and writes its texts into buttons, placeholders,
' tabs, list columns and the yardim labels. sorgula fills lstDevices with computers idle for at
' least the Ccombo day count, tumcihazsorgula fills lstch with every computer, and Ksorgula_Click
' fills lstuser with enabled users idle for the Kcombo day count. After each computer query, the
' list is copied into originalItems or originalItems2, and every name, IP and Pasif filter
' rebuilds its list from that copy. The enable, disable and delete actions work through
' System.DirectoryServices.AccountManagement on the selected row, then either query again or
' remove the row, so the list and its copy stay in step.
Imports System.DirectoryServices
Imports System.DirectoryServices.AccountManagement
Imports System.Net
Imports System.Net.Sockets
Imports System.Xml
Imports Guna

Public Class Form1


    ' Text box'u arama yaptığımızda listviewde yeni bir liste oluştur.
    Private originalItems As New List(Of ListViewItem)
    ''' <summary>
    ''' Snapshot of lstch taken at the end of tumcihazsorgula, the lstch counterpart of
    ''' originalItems. FilterAllComputersByName, FilterAllComputersByIp and TmcCheck_CheckedChanged
    ''' rebuild lstch from it, and tmchzlarSil removes deleted rows from it. It holds the same
    ''' ListViewItem objects the list showed, so filters move those objects back in rather than
    ''' copying them.
    ''' </summary>
    Private originalItems2 As New List(Of ListViewItem)



    Private Const TR_LANGUAGE_FILE As String = "language.tr-TR.xml"
    Private Const EN_LANGUAGE_FILE As String = "language.en-US.xml"


    Private selectedLanguage As String = "language.en-US"
    ''' <summary>
    ''' Sets up the three lists and the two day-threshold combos, then loads one language XML file
    ''' and copies about fifty of its nodes into control texts. Every node read assumes the file
    ''' contains it. If SelectSingleNode finds no match it returns Nothing, the InnerText access
    ''' that follows throws, and the remaining assignments do not run.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        lstDevices.FullRowSelect = True ' Satır seçildiğinde tam genişlikte olmasını sağlar
        lstDevices.GridLines = True
        ' Rows added later by sorgula set their own ForeColor, so this colour only shows on rows
        ' that do not set one.
        lstDevices.ForeColor = Color.IndianRed


        lstuser.FullRowSelect = True ' Satır seçildiğinde tam genişlikte olmasını sağlar
        lstuser.GridLines = True
        lstuser.ForeColor = Color.IndianRed


        lstch.FullRowSelect = True ' Satır seçildiğinde tam genişlikte olmasını sağlar
        lstch.GridLines = True


        ' These are the day thresholds for sorgula. SelectedItem is a string such as "30", and
        ' sorgula assigns it to an Integer through VB's implicit conversion, so every entry must
        ' stay numeric.
        Ccombo.Items.Add("5")
        Ccombo.Items.Add("10")
        Ccombo.Items.Add("20")
        Ccombo.Items.Add("30")
        Ccombo.Items.Add("40")
        Ccombo.Items.Add("50")
        Ccombo.Items.Add("60")
        Ccombo.Items.Add("70")
        Ccombo.Items.Add("80")
        Ccombo.Items.Add("90")
        Ccombo.Items.Add("100")
        ' Index 0 selects "5", so a query run without touching the combo lists computers idle for
        ' 5 days or more.
        Ccombo.SelectedIndex = 0

        ' These are the day thresholds for Ksorgula_Click, which negates the selected string and
        ' passes it to AddDays, so it too must parse as a number.
        Kcombo.Items.Add("5")
        Kcombo.Items.Add("10")
        Kcombo.Items.Add("20")
        Kcombo.Items.Add("30")
        Kcombo.Items.Add("40")
        Kcombo.Items.Add("50")
        Kcombo.Items.Add("60")
        Kcombo.Items.Add("70")
        Kcombo.Items.Add("80")
        Kcombo.Items.Add("90")
        Kcombo.Items.Add("100")
        Kcombo.SelectedIndex = 0

        ' A relative path, so it resolves against the process's current directory, as the XML load
        ' below does.
        Dim settingsPath As String = "setting.ini"
        Dim selectedLanguage As String = ""

        ' Read the setting.ini file to get the selected language
        If System.IO.File.Exists(settingsPath) Then
            ' Only the first line that starts with "language=" is used. For example,
            ' "language=en-US" yields "en-US", and later lines are ignored.
            Dim settingsLines As String() = System.IO.File.ReadAllLines(settingsPath)
            For Each line As String In settingsLines
                If line.StartsWith("language=") Then
                    selectedLanguage = line.Replace("language=", "")
                    Exit For
                End If
            Next
        End If

        ' Use the language specified in the setting.ini file
        If String.IsNullOrEmpty(selectedLanguage) Then
            ' If the language is not specified, default to tr-TR
            selectedLanguage = "tr-TR"
        End If
        ' The file name is the setting plus ".xml", so "en-US" loads en-US.xml and the tr-TR
        ' default loads tr-TR.xml. A missing file makes Load throw.
        Dim languageXml As New XmlDocument()
        languageXml.Load(selectedLanguage & ".xml")

        ' Each lookup uses an absolute path under the root element <language>, so the file's root
        ' must be named exactly that.
        Dim CsorgulaNode As XmlNode = languageXml.SelectSingleNode("/language/Csorgula")
        Dim CsorgulaText As String = CsorgulaNode.InnerText

        Dim CaktifetNode As XmlNode = languageXml.SelectSingleNode("/language/Caktifet")
        Dim CaktifetText As String = CaktifetNode.InnerText

        Dim CpasifetNode As XmlNode = languageXml.SelectSingleNode("/language/Cpasifet")
        Dim CpasifetText As String = CpasifetNode.InnerText

        Dim CsilNode As XmlNode = languageXml.SelectSingleNode("/language/Csil")
        Dim CsilText As String = CsilNode.InnerText

        Dim ChiparaNode As XmlNode = languageXml.SelectSingleNode("/language/Chipara")
        Dim ChiparaText As String = ChiparaNode.InnerText

        Dim TmiparaNode As XmlNode = languageXml.SelectSingleNode("/language/Tmipara")
        Dim TmiparaText As String = TmiparaNode.InnerText

        Dim CgünNode As XmlNode = languageXml.SelectSingleNode("/language/Cgün")
        Dim CgünText As String = CgünNode.InnerText

        Dim CchekNode As XmlNode = languageXml.SelectSingleNode("/language/Cchek")
        Dim CchekText As String = CchekNode.InnerText

        Dim txtdomainNode As XmlNode = languageXml.SelectSingleNode("/language/txtdomain")
        Dim txtdomainText As String = txtdomainNode.InnerText

        Dim txtUsernameNode As XmlNode = languageXml.SelectSingleNode("/language/txtUsername")
        Dim txtUsernameText As String = txtUsernameNode.InnerText

        Dim txtPasswordNode As XmlNode = languageXml.SelectSingleNode("/language/txtPassword")
        Dim txtPasswordText As String = txtPasswordNode.InnerText

        Dim cihazaraNode As XmlNode = languageXml.SelectSingleNode("/language/cihazara")
        Dim cihazaraText As String = cihazaraNode.InnerText

        Dim KsorgulaNode As XmlNode = languageXml.SelectSingleNode("/language/Ksorgula")
        Dim KsorgulaText As String = KsorgulaNode.InnerText

        Dim KsilNode As XmlNode = languageXml.SelectSingleNode("/language/Ksil")
        Dim KsilText As String = KsilNode.InnerText


        Dim TmcSorgulaNode As XmlNode = languageXml.SelectSingleNode("/language/TmcSorgula")
        Dim TmcSorgulaText As String = TmcSorgulaNode.InnerText

        Dim TmcAktifetNode As XmlNode = languageXml.SelectSingleNode("/language/TmcAktifet")
        Dim TmcAktifetText As String = TmcAktifetNode.InnerText

        Dim TmcPasifetNode As XmlNode = languageXml.SelectSingleNode("/language/TmcPasifet")
        Dim TmcPasifetText As String = TmcPasifetNode.InnerText

        Dim TmcSilNode As XmlNode = languageXml.SelectSingleNode("/language/TmcSil")
        Dim TmcSilText As String = TmcSilNode.InnerText

        Dim TmcCheckNode As XmlNode = languageXml.SelectSingleNode("/language/TmcCheck")
        Dim TmcCheckText As String = TmcCheckNode.InnerText

        Dim tmcAraNode As XmlNode = languageXml.SelectSingleNode("/language/tmcAra")
        Dim tmcAraText As String = tmcAraNode.InnerText


        Dim cihazSayisiNode As XmlNode = languageXml.SelectSingleNode("/language/cihazSayisi")
        Dim cihazSayisiText As String = cihazSayisiNode.InnerText

        Dim KullaniciSayisiNode As XmlNode = languageXml.SelectSingleNode("/language/KullaniciSayisi")
        Dim KullaniciSayisiText As String = KullaniciSayisiNode.InnerText

        Dim tdb1Node As XmlNode = languageXml.SelectSingleNode("/language/tdb1")
        Dim tdb1Text As String = tdb1Node.InnerText

        ' The XML element names here end in "To", matching the menu item names rather than the
        ' local variable names.
        Dim HakkımdaNode As XmlNode = languageXml.SelectSingleNode("/language/HakkımdaTo")
        Dim Hakkımda As String = HakkımdaNode.InnerText

        Dim YardımNode As XmlNode = languageXml.SelectSingleNode("/language/YardımTo")
        Dim Yardım As String = YardımNode.InnerText

        Dim DİLLERToNode As XmlNode = languageXml.SelectSingleNode("/language/DİLLERTo")
        Dim DİLLERToText As String = DİLLERToNode.InnerText


        Dim TÜRKÇENode As XmlNode = languageXml.SelectSingleNode("/language/TÜRKÇETo")
        Dim TÜRKÇE As String = TÜRKÇENode.InnerText

        Dim İNGİLİZCENode As XmlNode = languageXml.SelectSingleNode("/language/İNGİLİZCETo")
        Dim İNGİLİZCE As String = İNGİLİZCENode.InnerText

        Dim TabP1Node As XmlNode = languageXml.SelectSingleNode("/language/TabP1")
        Dim TabP1Text As String = TabP1Node.InnerText

        Dim TabP2Node As XmlNode = languageXml.SelectSingleNode("/language/TabP2")
        Dim TabP2Text As String = TabP2Node.InnerText

        Dim TabP3Node As XmlNode = languageXml.SelectSingleNode("/language/TabP3")
        Dim TabP3Text As String = TabP3Node.InnerText


        ' Oku ve listview kolon başlıklarını değiştir
        Dim Dcolumn0Node As XmlNode = languageXml.SelectSingleNode("/language/lstDevicesC0")
        ' Column captions come from lstDevicesC0 to lstDevicesC3, one for each of the four
        ' subitems sorgula adds.
        Dim Dcolumn0 As String = Dcolumn0Node.InnerText

        Dim Dcolumn1Node As XmlNode = languageXml.SelectSingleNode("/language/lstDevicesC1")
        Dim Dcolumn1 As String = Dcolumn1Node.InnerText

        Dim Dcolumn2Node As XmlNode = languageXml.SelectSingleNode("/language/lstDevicesC2")
        Dim Dcolumn2 As String = Dcolumn2Node.InnerText

        Dim Dcolumn3Node As XmlNode = languageXml.SelectSingleNode("/language/lstDevicesC3")
        Dim Dcolumn3 As String = Dcolumn3Node.InnerText

        Dim chcolumn0Node As XmlNode = languageXml.SelectSingleNode("/language/co1")
        Dim chcolumn0 As String = chcolumn0Node.InnerText

        Dim chcolumn1Node As XmlNode = languageXml.SelectSingleNode("/language/co2")
        Dim chcolumn1 As String = chcolumn1Node.InnerText

        Dim chcolumn2Node As XmlNode = languageXml.SelectSingleNode("/language/co3")
        Dim chcolumn2 As String = chcolumn2Node.InnerText

        Dim columnuser0Node As XmlNode = languageXml.SelectSingleNode("/language/lstuserC0")
        Dim columnuser0 As String = columnuser0Node.InnerText

        Dim columnuser1Node As XmlNode = languageXml.SelectSingleNode("/language/lstuserC1")
        Dim columnuser1 As String = columnuser1Node.InnerText

        Dim columnuser2Node As XmlNode = languageXml.SelectSingleNode("/language/lstuserC2")
        Dim columnuser2 As String = columnuser2Node.InnerText

        Dim columnuser3Node As XmlNode = languageXml.SelectSingleNode("/language/lstuserC3")
        Dim columnuser3 As String = columnuser3Node.InnerText


        Dim lablNode As XmlNode = languageXml.SelectSingleNode("/language/labl")
        Dim lablText As String = lablNode.InnerText

        Dim GBox1Node As XmlNode = languageXml.SelectSingleNode("/language/GBox1")
        Dim GBox1Text As String = GBox1Node.InnerText

        Dim GboxlabelNode As XmlNode = languageXml.SelectSingleNode("/language/Gboxlabel")
        Dim GboxlabelText As String = GboxlabelNode.InnerText

        ' Oku ve UI elemanlarına ata
        ' buton yazarları birbirine eşit yap
        Csorgula.Text = CsorgulaText
        ' Buttons and check boxes get Text, while the search and credential boxes get
        ' PlaceholderText, so their typed values are left untouched.
        Caktifet.Text = CaktifetText
        Cpasifet.Text = CpasifetText
        Csil.Text = CsilText
        Cchek.Text = CchekText
        txtdomain.PlaceholderText = txtdomainText
        txtUsername.PlaceholderText = txtUsernameText
        txtPassword.PlaceholderText = txtPasswordText
        cihazara.PlaceholderText = cihazaraText
        Chipara.PlaceholderText = ChiparaText
        Tmipara.PlaceholderText = TmiparaText
        Cgün.Text = CgünText

        Ksorgula.Text = KsorgulaText
        Ksil.Text = KsilText


        TmcSorgula.Text = TmcSorgulaText
        TmcAktifet.Text = TmcAktifetText
        TmcPasifet.Text = TmcPasifetText
        TmcSil.Text = TmcSilText
        TmcCheck.Text = TmcCheckText
        tmcAra.PlaceholderText = tmcAraText

        'Statusstip düzenle
        cihazSayisi.Text = cihazSayisiText
        KullaniciSayisi.Text = KullaniciSayisiText


        'Menu dilleri düzenle
        tdb1.Text = tdb1Text
        ' The menu items are renamed here, and the same texts reappear after Application.Restart
        ' because the language choice is persisted in setting.ini.
        HakkımdaTo.Text = Hakkımda
        YardımTo.Text = Yardım
        DİLLERTo.Text = DİLLERToText

        İNGİLİZCETo.Text = İNGİLİZCE
        TÜRKÇETo.Text = TÜRKÇE

        'TabPane
        TabP1.PageText = TabP1Text
        ' The Guna tab pages expose their caption as PageText rather than Text.
        TabP2.PageText = TabP2Text
        TabP3.PageText = TabP3Text

        'listview kolon düzeni
        lstDevices.Columns(0).Text = Dcolumn0
        ' Indexes 0 to 3 assume the designer created at least four columns on lstDevices and
        ' lstch. A smaller column count makes Columns(n) throw.
        lstDevices.Columns(1).Text = Dcolumn1
        lstDevices.Columns(2).Text = Dcolumn2
        lstDevices.Columns(3).Text = Dcolumn3

        lstch.Columns(0).Text = columnuser0
        lstch.Columns(1).Text = columnuser1
        lstch.Columns(2).Text = columnuser2
        lstch.Columns(3).Text = columnuser3

        lstuser.Columns(0).Text = chcolumn0
        lstuser.Columns(1).Text = chcolumn1
        lstuser.Columns(2).Text = chcolumn2

        'Yardım düzenle
        yardim.Label1.Text = lablText
        yardim.GBox1.Text = GBox1Text
        yardim.Gboxl1.Text = GboxlabelText


    End Sub


    ''' <summary>
    ''' Deletes the computer account selected in lstDevices from the directory, after a yes/no
    ''' confirmation, and then drops its row from both the list and originalItems.
    ''' </summary>
    Private Sub sil()
        Try
            ' Confirmation is asked before the selection is checked, so with nothing selected the
            ' user still answers the prompt first and only then sees the "select a computer"
            ' message.
            Dim result As DialogResult = MessageBox.Show("Seçili bilgisayarı silmek istediğinizden emin misiniz?", "Silme Onayı", MessageBoxButtons.YesNo)

            If result = DialogResult.Yes Then

                If lstDevices.SelectedItems.Count > 0 Then
                    Dim selectedDevice = lstDevices.SelectedItems(0).Text

                    Dim domain = txtdomain.Text
                    Dim username = txtUsername.Text
                    Dim password = txtPassword.Text

                    ' Binds with the typed credentials. Using disposes the context even when
                    ' Delete throws.
                    Using context As New PrincipalContext(ContextType.Domain, domain, username, password)

                        ' The lookup is by the row's first-column text, which sorgula fills from
                        ' the cn attribute.
                        Dim computer As ComputerPrincipal = ComputerPrincipal.FindByIdentity(context, selectedDevice)
                        computer.Delete()

                        ' The item leaves the filters' snapshot too, so no filter change shows it again.
                        originalItems.Remove(lstDevices.SelectedItems(0))
                        ' This line must come after the snapshot removal. Once the row leaves the
                        ' ListView, SelectedItems(0) no longer refers to it.
                        lstDevices.SelectedItems(0).Remove()
                        MessageBox.Show("Bilgisayar silindi.", "Bilgi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Using
                Else
                    MessageBox.Show("Lütfen silmek için bir bilgisayar seçin.")
                End If
            End If
        Catch ex As Exception
            ' Every failure ends here with the same warning: bad credentials, a name the lookup
            ' cannot find, or a refused delete.
            MessageBox.Show("Zorla bile silinmiyor,Farklı Bir sorun var!", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Same flow as sil, but it works on lstch and originalItems2, which tumcihazsorgula fills.
    ''' </summary>
    Private Sub tmchzlarSil()
        Try
            Dim result As DialogResult = MessageBox.Show("Seçili bilgisayarı silmek istediğinizden emin misiniz?", "Silme Onayı", MessageBoxButtons.YesNo)

            If result = DialogResult.Yes Then

                If lstch.SelectedItems.Count > 0 Then
                    Dim selectedDevice = lstch.SelectedItems(0).Text

                    Dim domain = txtdomain.Text
                    Dim username = txtUsername.Text
                    Dim password = txtPassword.Text

                    Using context As New PrincipalContext(ContextType.Domain, domain, username, password)

                        Dim computer As ComputerPrincipal = ComputerPrincipal.FindByIdentity(context, selectedDevice)
                        computer.Delete()

                        ' The same applies to lstch and originalItems2.
                        originalItems2.Remove(lstch.SelectedItems(0))
                        ' As in sil, the snapshot removal must run while the row is still
                        ' selected.
                        lstch.SelectedItems(0).Remove()
                        MessageBox.Show("Bilgisayar silindi.", "Bilgi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Using
                Else
                    MessageBox.Show("Lütfen silmek için bir bilgisayar seçin.")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Zorla bile silinmiyor,Farklı Bir sorun var!", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Lists every computer whose last logon is at least the Ccombo number of days ago, with its
    ''' IPv4 address, enabled state and last-logon time. It then stores the result as the
    ''' originalItems snapshot used by the filters.
    ''' </summary>
    Private Sub sorgula()

        ' LİSTVİEW TEMİZLİYOR.

        Try
            ' The list is cleared before anything can fail. After a connection error it therefore
            ' holds only the rows added before the error, or none.
            lstDevices.Items.Clear()
            Dim domain = txtdomain.Text
            Dim username = txtUsername.Text
            Dim password = txtPassword.Text
            ' Implicit string-to-Integer conversion of the combo text, for example "30" becomes
            ' 30.
            Dim combo As Integer = Ccombo.SelectedItem

            ' The DirectoryEntry binds only when first used, so wrong credentials or an
            ' unreachable domain surface at FindAll and land in the outer Catch.
            Dim directoryEntry As New DirectoryEntry("LDAP://" & domain, username, password)
            Dim directorysearch As New DirectorySearcher(directoryEntry)
            directorysearch.Filter = "(objectClass=computer)"

            ' A DNS lookup runs for every computer, so on a large domain the whole loop blocks the
            ' UI thread until it finishes.
            For Each computer As SearchResult In directorysearch.FindAll()

                ' ip göstermek için islem
                Dim addressText As String = "IP Adres Bilinmiyor"
                ' This inner Try keeps one unresolvable computer from stopping the loop. Only the
                ' cell text degrades for that row.
                Try

                    Dim computerEntry As DirectoryEntry = computer.GetDirectoryEntry()
                    ' If dNSHostName is missing this throws, and the cell keeps the "unknown"
                    ' text. If the host name is read but DNS fails, the cell shows the host name
                    ' instead, which is what the lblIpWarning message refers to.
                    addressText = computerEntry.Properties("dNSHostName").Value.ToString()
                    ' Only IPv4 addresses count, and the first one DNS returns is shown. A host
                    ' with only IPv6 addresses makes First throw.
                    Dim ipAddress As IPAddress = Dns.GetHostAddresses(addressText).Where(Function(addr) addr.AddressFamily = AddressFamily.InterNetwork).First()
                    addressText = ipAddress.ToString()
                Catch ex As Exception

                    ' lblIpWarning keeps this text, and no query here clears it.
                    lblIpWarning.Text = "Bazı cihazların ip adresleri Bulunamadı.Etki Alanı Adresi alındı"

                End Try


                ' son login
                ' A computer that has never logged on has no lastLogonTimestamp; it counts as 0
                ' (1601-01-01), so it is listed as not seen.
                Dim lastLogonTimestamp = DateTime.FromFileTime(If(computer.Properties.Contains("lastLogonTimestamp"), computer.Properties("lastLogonTimestamp")(0), 0))
                ' Subtracting local DateTimes gives a TimeSpan. For a computer that never logged
                ' on, it spans centuries.
                Dim lastLogonInterval = DateTime.Now - lastLogonTimestamp

                ' With combo 30, a computer last seen 45 days ago gives 45 >= 30 and is listed,
                ' one seen 10 days ago is skipped, and one that never logged on is always listed.
                If lastLogonInterval.TotalDays >= combo Then

                    Dim Newcomputer As New ListViewItem(computer.Properties("cn")(0).ToString())
                    ' The subitem order is fixed: index 1 is the address text, index 2 is "Aktif"
                    ' or "Pasif", and index 3 is the last-logon time. The IP filters read index 1
                    ' and the Pasif check reads index 2, matching these literal texts.
                    Newcomputer.SubItems.Add(addressText)

                    'Durum kontol et
                    If (computer.Properties.Item("userAccountControl")(0) And 2) = 2 Then
                        ' Bit value 2 of userAccountControl is the account-disabled flag. For
                        ' example, 4098 (4096+2) shows as Pasif and 4096 shows as Aktif.
                        Newcomputer.SubItems.Add("Pasif")
                        Newcomputer.ForeColor = Color.White
                        Newcomputer.BackColor = Color.Black
                    Else
                        Newcomputer.SubItems.Add("Aktif")
                        Newcomputer.ForeColor = Color.Green
                    End If

                    ' FromFileTime returned local time, so the cell shows local time in the
                    ' current culture's format.
                    Newcomputer.SubItems.Add(lastLogonTimestamp.ToString())


                    lstDevices.Items.Add(Newcomputer)

                End If

            Next

            ' The Integer count becomes the label text through implicit conversion.
            lblDeviceCount.Text = lstDevices.Items.Count
        Catch ex As Exception
            '// bağlantı sağlanamadı mesajı
            System.Windows.Forms.MessageBox.Show("Bağlantı Sağlanamadı Bilgilerinizi Kontrol Edin", "Bağlantı Hatası!",
                                   System.Windows.Forms.MessageBoxButtons.OK,
                                   System.Windows.Forms.MessageBoxIcon.Warning)

        End Try

        ' The snapshot is rebuilt outside the Try, so even after a failed query it mirrors
        ' whatever the list now holds. The filters then work on that content.
        originalItems.Clear()
        For Each item As ListViewItem In lstDevices.Items
            originalItems.Add(item)
        Next

    End Sub


    ''' <summary>
    ''' Lists every computer in the domain, whatever its age, into lstch with the same columns as
    ''' sorgula, then rebuilds originalItems2.
    ''' </summary>
    Private Sub tumcihazsorgula()
        Try

            ' Cleared first, as in sorgula. A failure leaves only the rows added before it.
            lstch.Items.Clear()

            Dim domain = txtdomain.Text
            Dim username = txtUsername.Text
            Dim password = txtPassword.Text
            Dim directoryEntry As New DirectoryEntry("LDAP://" & domain, username, password)
            Dim directorysearch As New DirectorySearcher(directoryEntry)
            directorysearch.Filter = "(objectClass=computer)"

            For Each computer As SearchResult In directorysearch.FindAll()


                ' ip göstermek için islem kısmı
                Dim addressText As String = "IP Bilinmiyor"

                ' The same resolution as in sorgula. An unresolvable host keeps "IP Bilinmiyor" or
                ' its DNS host name in the address cell.
                Try

                    Dim computerEntry As DirectoryEntry = computer.GetDirectoryEntry()
                    addressText = computerEntry.Properties("dNSHostName").Value.ToString()
                    Dim ipAddress As IPAddress = Dns.GetHostAddresses(addressText).Where(Function(addr) addr.AddressFamily = AddressFamily.InterNetwork).First()
                    addressText = ipAddress.ToString()
                Catch ex As Exception

                    lblIpWarning.Text = "Bazı cihazların ip adresleri Bulunamadı.Etki Alanı Adresi alındı"

                End Try


                ' son login kısmı
                Dim lastLogonTimestamp = DateTime.FromFileTime(If(computer.Properties.Contains("lastLogonTimestamp"), computer.Properties("lastLogonTimestamp")(0), 0))
                Dim lastLogonInterval = DateTime.Now - lastLogonTimestamp

                ' Only an interval of exactly zero is skipped, so in practice every computer
                ' returned by the search gets a row.
                If lastLogonInterval.TotalDays = 0 Then Continue For

                Dim Newcomputer As New ListViewItem(computer.Properties("cn")(0).ToString())
                Newcomputer.SubItems.Add(addressText)

                'Durum kontol kısmı
                If (computer.Properties.Item("userAccountControl")(0) And 2) = 2 Then
                    Newcomputer.SubItems.Add("Pasif")
                    Newcomputer.ForeColor = Color.White
                    Newcomputer.BackColor = Color.Black
                Else
                    Newcomputer.SubItems.Add("Aktif")
                    Newcomputer.ForeColor = Color.Green
                End If

                ' This row shape must match sorgula's rows, because the TmcCheck and Tmipara
                ' filters read the same subitem indexes.
                Newcomputer.SubItems.Add(lastLogonTimestamp.ToString())
                lstch.Items.Add(Newcomputer)

            Next

            ' lblDeviceCount is shared with the device list, so it shows the count of whichever list was
            ' filled last.
            lblDeviceCount.Text = lstch.Items.Count
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Bağlantı Sağlanamadı Bilgilerinizi Kontrol Edin", "Bağlantı Hatası!",
                                   System.Windows.Forms.MessageBoxButtons.OK,
                                   System.Windows.Forms.MessageBoxIcon.Warning)

        End Try


        ' As in sorgula, the snapshot is taken even after a failure and reflects lstch as it now
        ' stands.
        originalItems2.Clear()
        For Each item As ListViewItem In lstch.Items
            originalItems2.Add(item)
        Next

    End Sub


    ''' <summary>
    ''' Disables the computer account selected in lstDevices, then runs sorgula again so the row
    ''' shows its new state.
    ''' </summary>
    Private Sub pasifyap()

        Try
            ' Throws when nothing is selected. The Catch then shows the error message, and no
            ' directory call is made.
            Dim selectedItem As ListViewItem = lstDevices.SelectedItems(0)
            Dim hostname = selectedItem.Text
            Dim domain = txtdomain.Text
            Dim username = txtUsername.Text
            Dim password = txtPassword.Text


            Using domainContext As New PrincipalContext(ContextType.Domain, domain, username, password)
                Dim computer As ComputerPrincipal = ComputerPrincipal.FindByIdentity(domainContext, hostname)
                computer.Enabled = False
                ' Save writes Enabled=False back to the directory. Setting the property alone
                ' changes nothing on the server.
                computer.Save()
            End Using

            ' Requerying replaces lstDevices and originalItems with fresh rows. Any name, IP or
            ' Pasif filter shown before is dropped, though the filter controls keep their values.
            sorgula()
            System.Windows.Forms.MessageBox.Show("Cihaz Pasif edildi", "Bilgi",
                                  System.Windows.Forms.MessageBoxButtons.OK,
                                  System.Windows.Forms.MessageBoxIcon.Information)
        Catch ex As Exception


            ' A failure in sorgula does not reach this Catch, because sorgula handles its own
            ' exceptions. Only selection, lookup or Save errors end here.
            System.Windows.Forms.MessageBox.Show("Pasifize etmek Hatalı", "Bilgi",
                                   System.Windows.Forms.MessageBoxButtons.OK,
                                   System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Same as pasifyap for lstch. The refresh runs through tumcihazsorgula, which rebuilds
    ''' originalItems2.
    ''' </summary>
    Private Sub tmchzlarPasif()

        Try
            Dim selectedItem As ListViewItem = lstch.SelectedItems(0)
            Dim hostname = selectedItem.Text
            Dim domain = txtdomain.Text
            Dim username = txtUsername.Text
            Dim password = txtPassword.Text

            Using domainContext As New PrincipalContext(ContextType.Domain, domain, username, password)
                Dim computer As ComputerPrincipal = ComputerPrincipal.FindByIdentity(domainContext, hostname)
                computer.Enabled = False
                computer.Save()
            End Using

            tumcihazsorgula()
            System.Windows.Forms.MessageBox.Show("Cihaz Pasif edildi", "Bilgi",
                                  System.Windows.Forms.MessageBoxButtons.OK,
                                  System.Windows.Forms.MessageBoxIcon.Information)
        Catch ex As Exception


            System.Windows.Forms.MessageBox.Show("Pasifize etmek Hatalı", "Uyarı",
                                   System.Windows.Forms.MessageBoxButtons.OK,
                                   System.Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Csorgula_Click(sender As Object, e As EventArgs) Handles Csorgula.Click
        sorgula()
    End Sub

    Private Sub Csil_Click(sender As Object, e As EventArgs) Handles Csil.Click
        sil()
    End Sub


    ''' <summary>
    ''' Deletes the user selected in lstuser, looked up by SamAccountName, unless the account is
    ''' locked out. With no selection the handler does nothing and shows no message.
    ''' </summary>
    Private Sub Ksil_Click(sender As Object, e As EventArgs) Handles Ksil.Click
        Try
            ' User deviceName and domain information from your UI elements
            Dim domain As String = txtdomain.Text
            Dim adminUsername As String = txtUsername.Text
            Dim adminPassword As String = txtPassword.Text

            If lstuser.SelectedItems.Count > 0 Then
                Dim selectedUser As ListViewItem = lstuser.SelectedItems(0)
                ' Ksorgula_Click puts SamAccountName in the item Text, which is subitem 0, so this
                ' is the account name the lookup below expects.
                Dim userToDelete As String = selectedUser.SubItems(0).Text ' Assuming the user deviceName is in the first column

                ' Create a new PrincipalContext to interact with the domain
                Dim context As New PrincipalContext(ContextType.Domain, domain, adminUsername, adminPassword)

                ' Find the user to be deleted
                Dim user As UserPrincipal = UserPrincipal.FindByIdentity(context, IdentityType.SamAccountName, userToDelete)

                ' Check if the user is not null and not locked out
                If user IsNot Nothing Then
                    ' A locked-out account is refused here, and nothing is deleted.
                    If user.IsAccountLockedOut Then
                        MessageBox.Show("Kullanıcı hesabı kilitli.", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        ' Delete the user
                        user.Delete()

                        ' Remove the user item from the ListView
                        lstuser.SelectedItems(0).Remove()

                        ' Show a message after the user is deleted
                        MessageBox.Show("Kullanıcı silindi.", "Bilgi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    ' This branch runs when the lookup finds no user under that SamAccountName
                    ' with these credentials.
                    MessageBox.Show("Bu Kullanıcıyı Silmek için Kullanıcınızın Yetkisi yok!", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            ' Hata durumunda etkileşimli bir geri bildirim sağlamak için bir mesaj göster.
            MessageBox.Show("Zorla bile silinmiyor,Farklı Bir sorun var!", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub


    ''' <summary>
    ''' Lists enabled users whose last recorded logon is at least the Kcombo number of days ago,
    ''' with their account name, name and last logon. It then updates lblUserCount.
    ''' </summary>
    Private Sub Ksorgula_Click(sender As Object, e As EventArgs) Handles Ksorgula.Click


        Try
            lstuser.Items.Clear()

            Dim domain As String = txtdomain.Text
            Dim username As String = txtUsername.Text
            Dim password As String = txtPassword.Text

            ' This context is not wrapped in Using, so it lives until the garbage collector
            ' releases it.
            Dim context As New PrincipalContext(ContextType.Domain, domain, username, password)
            Dim queryFilter As New UserPrincipal(context)
            ' Query by example: the wildcard matches any name, and Enabled=True keeps only enabled
            ' accounts in the search.
            queryFilter.Name = "*"

            queryFilter.Enabled = True


            ' PrincipalSearcher to retrieve a list of users
            Dim searcher As New PrincipalSearcher(queryFilter)

            ' Clear existing items in the ListView
            lstuser.Items.Clear()

            ' Every result is cast to UserPrincipal, which matches the query-by-example filter the
            ' searcher was built from.
            For Each result As UserPrincipal In searcher.FindAll()

                Dim lastLogon As DateTime? = result.LastLogon
                ' LastLogon is Nothing for a user with no recorded logon; such a user is passed over.
                If Not lastLogon.HasValue Then Continue For
                Dim lastLogonDate As DateTime = lastLogon.Value
                ' The cutoff is now minus N days. With N=30, a user last seen 45 days ago is on or
                ' before the cutoff and is listed, while one seen 10 days ago is not.
                If Not lastLogonDate > Date.Now.AddDays(-Kcombo.SelectedItem) Then
                    Dim item As New ListViewItem With {.Text = result.SamAccountName}
                    item.SubItems.Add(result.Name) ' Display Name
                    ' The DateTime is added through implicit conversion to a string in the current
                    ' culture's format.
                    item.SubItems.Add(lastLogonDate)
                    lstuser.Items.Add(item)
                End If

            Next

            If lstuser.Items.Count = 0 Then
                ' An empty result is reported, but the count label below still updates to 0.
                MessageBox.Show("Son " & Kcombo.SelectedItem & " gün içinde login olmayan kullanıcı yok.", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            lblUserCount.Text = lstuser.Items.Count

        Catch ex As Exception

            '// bağlantı sağlanamadı mesajı
            System.Windows.Forms.MessageBox.Show("Bağlantı Sağlanamadı Bilgilerinizi Kontrol Edin", "Bağlantı Hatası!",
                                   System.Windows.Forms.MessageBoxButtons.OK,
                                   System.Windows.Forms.MessageBoxIcon.Warning)

        End Try


    End Sub


    ''' <summary>
    ''' Enables the computer selected in lstch, saves it, and runs tumcihazsorgula again. It mirrors
    ''' tmchzlarPasif with Enabled=True.
    ''' </summary>
    Private Sub tmchzAktifet()

        Try
            Dim selectedItem As ListViewItem = lstch.SelectedItems(0)
            Dim hostname = selectedItem.Text
            Dim domain = txtdomain.Text
            Dim username = txtUsername.Text
            Dim password = txtPassword.Text

            Using domainContext As New PrincipalContext(ContextType.Domain, domain, username, password)
                Dim computer As ComputerPrincipal = ComputerPrincipal.FindByIdentity(domainContext, hostname)
                computer.Enabled = True
                computer.Save()
            End Using

            tumcihazsorgula()
            System.Windows.Forms.MessageBox.Show("Cihaz Aktif edildi", "Bilgi",
                                  System.Windows.Forms.MessageBoxButtons.OK,
                                  System.Windows.Forms.MessageBoxIcon.Information)
        Catch ex As Exception


            System.Windows.Forms.MessageBox.Show("Aktif etme Hatalı", "Uyarı",
                                   System.Windows.Forms.MessageBoxButtons.OK,
                                   System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the computer selected in lstDevices and requeries through sorgula. It mirrors
    ''' pasifyap with Enabled=True.
    ''' </summary>
    Private Sub secilenAktif()

        Try
            Dim selectedItem As ListViewItem = lstDevices.SelectedItems(0)
            Dim hostname = selectedItem.Text
            Dim domain = txtdomain.Text
            Dim username = txtUsername.Text
            Dim password = txtPassword.Text

            Using domainContext As New PrincipalContext(ContextType.Domain, domain, username, password)
                Dim computer As ComputerPrincipal = ComputerPrincipal.FindByIdentity(domainContext, hostname)
                computer.Enabled = True
                computer.Save()
            End Using

            sorgula()
            System.Windows.Forms.MessageBox.Show("Cihaz Aktif edildi", "Bilgi",
                                  System.Windows.Forms.MessageBoxButtons.OK,
                                  System.Windows.Forms.MessageBoxIcon.Information)
        Catch ex As Exception


            System.Windows.Forms.MessageBox.Show("Aktif etme Hatalı", "Bilgi",
                                   System.Windows.Forms.MessageBoxButtons.OK,
                                   System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TmcAktifet_Click(sender As Object, e As EventArgs) Handles TmcAktifet.Click
        tmchzAktifet()
    End Sub

    Private Sub Caktifet_Click(sender As Object, e As EventArgs) Handles Caktifet.Click
        secilenAktif()
    End Sub

    Private Sub TmcSil_Click(sender As Object, e As EventArgs) Handles TmcSil.Click
        tmchzlarSil()

    End Sub

    Private Sub TmcSorgula_Click(sender As Object, e As EventArgs) Handles TmcSorgula.Click
        tumcihazsorgula()

    End Sub

    Private Sub TmcPasifet_Click(sender As Object, e As EventArgs) Handles TmcPasifet.Click
        tmchzlarPasif()

    End Sub

    Private Sub Cpasifet_Click(sender As Object, e As EventArgs) Handles Cpasifet.Click
        pasifyap()

    End Sub


    Private Sub cihazara_TextChanged(sender As Object, e As EventArgs) Handles cihazara.TextChanged
        FilterDevicesByName(cihazara.Text)
    End Sub

    ''' <summary>
    ''' Rebuilds lstDevices from originalItems, keeping rows whose name cell contains the cihazara
    ''' text. Contains is case-sensitive: "PC" keeps "PC-01" but not "pc-01", and an empty box keeps
    ''' every row.
    ''' </summary>
    Public Sub FilterDevicesByName(pSearch As String)
        If pSearch Is Nothing Then Throw New ArgumentNullException(NameOf(pSearch))
        ' Filters do not stack. Each starts from the full snapshot, so this replaces any IP or
        ' Pasif filter shown before.
        lstDevices.Items.Clear()

        ' originalItemsde ile uyuşan itemleri filtrele devicesadına nerısı şimdilik
        For Each item As ListViewItem In originalItems
            If item.SubItems(0).Text.Contains(cihazara.Text) Then
                lstDevices.Items.Add(item)
            End If
        Next
    End Sub


    Private Sub tmcAra_TextChanged(sender As Object, e As EventArgs) Handles tmcAra.TextChanged
        FilterAllComputersByName(tmcAra.Text)
    End Sub

    ''' <summary>
    ''' Same as FilterDevicesByName for lstch and originalItems2, matching the tmcAra text against
    ''' column 0.
    ''' </summary>
    Public Sub FilterAllComputersByName(pSearch As String)
        If pSearch Is Nothing Then Throw New ArgumentNullException(NameOf(pSearch))
        lstch.Items.Clear()

        ' originalitems2 'ya girilen ifadeye uygun olanları getirir.
        For Each item As ListViewItem In originalItems2
            If item.SubItems(0).Text.Contains(tmcAra.Text) Then
                lstch.Items.Add(item)
            End If
        Next
    End Sub

    Private Sub Tmipara_TextChanged(sender As Object, e As EventArgs) Handles Tmipara.TextChanged
        FilterAllComputersByIp(Tmipara.Text)
    End Sub

    ''' <summary>
    ''' Matches the Tmipara text against column 1. Rows whose address could not be resolved hold a
    ''' host name or "IP Bilinmiyor" there and match against that text instead.
    ''' </summary>
    Public Sub FilterAllComputersByIp(pSearch As String)
        If pSearch Is Nothing Then Throw New ArgumentNullException(NameOf(pSearch))
        lstch.Items.Clear()

        ' originalitems2 'ya girilen ifadeye uygun olanları getirir.
        For Each item As ListViewItem In originalItems2
            If item.SubItems(1).Text.Contains(Tmipara.Text) Then
                lstch.Items.Add(item)
            End If
        Next
    End Sub

    Private Sub Chipara_TextChanged(sender As Object, e As EventArgs) Handles Chipara.TextChanged
        FilterDevicesByIp(Chipara.Text)
    End Sub
    ''' <summary>
    ''' Matches the Chipara text against the address column of originalItems rows, with the same
    ''' case-sensitive Contains rule as the name filter.
    ''' </summary>
    Public Sub FilterDevicesByIp(pSearch As String)
        If pSearch Is Nothing Then Throw New ArgumentNullException(NameOf(pSearch))
        lstDevices.Items.Clear()

        ' originalItemsde ile uyuşan itemleri filtrele devicesadına nerısı şimdilik
        For Each item As ListViewItem In originalItems
            If item.SubItems(1).Text.Contains(Chipara.Text) Then
                lstDevices.Items.Add(item)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checked shows only rows whose status cell is exactly "Pasif", the literal written by
    ''' sorgula. Unchecked restores the whole snapshot, which also drops any name or IP filter.
    ''' </summary>
    Private Sub Cchek_CheckedChanged(sender As Object, e As EventArgs) Handles Cchek.CheckedChanged

        If Cchek.Checked Then
            ' seciliyse tüm cihazlar sorgula önceki sorguladan oluşan listewden itemleri al
            lstDevices.Items.Clear()

            For Each item As ListViewItem In originalItems
                If item.SubItems(2).Text = "Pasif" Then
                    lstDevices.Items.Add(item)
                End If
            Next
        Else

            ' Seçili değilse onceki sorgulamada oluşan listeyei yeniden listele
            lstDevices.Items.Clear()

            For Each item As ListViewItem In originalItems
                lstDevices.Items.Add(item)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same as Cchek_CheckedChanged for lstch, reading status column 2 of originalItems2 rows.
    ''' </summary>
    Private Sub TmcCheck_CheckedChanged(sender As Object, e As EventArgs) Handles TmcCheck.CheckedChanged
        If TmcCheck.Checked Then
            ' seciliyse tum cihazlar listesi sorgula önceki sorguladan oluşan listewden itemleri al
            lstch.Items.Clear()

            For Each item As ListViewItem In originalItems2
                If item.SubItems(2).Text = "Pasif" Then
                    lstch.Items.Add(item)
                End If
            Next
        Else
            ' Seçili değilse önceki sorgulamada oluşan listeyei yeniden listele
            lstch.Items.Clear()

            For Each item As ListViewItem In originalItems2
                lstch.Items.Add(item)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows a right-click menu only when the click landed on the focused row. A click on empty
    ''' space shows none.
    ''' </summary>
    Private Sub lstDevices_MouseClick(sender As Object, e As MouseEventArgs) Handles lstDevices.MouseClick
        If e.Button = MouseButtons.Right Then

            If lstDevices.FocusedItem IsNot Nothing AndAlso lstDevices.FocusedItem.Bounds.Contains(e.Location) Then
                ' A new ContextMenu is built on every right click. Its three entries call the same
                ' routines as the Caktifet, Cpasifet and Csil buttons.
                Dim contextMenu = New ContextMenu()
                contextMenu.MenuItems.Add("Aktif Yap", New EventHandler(AddressOf lstDevicesAktif_Click))
                contextMenu.MenuItems.Add("Pasif Yap", New EventHandler(AddressOf lstDevicesPasif_Click))
                contextMenu.MenuItems.Add("Sil", New EventHandler(AddressOf lstDevicesSil_Click))
                contextMenu.Show(lstDevices, e.Location)

            End If
        End If
    End Sub
    Private Sub lstDevicesPasif_Click(ByVal sender As Object, ByVal e As EventArgs)
        pasifyap()
    End Sub
    Private Sub lstDevicesSil_Click(ByVal sender As Object, ByVal e As EventArgs)
        sil()
    End Sub

    Private Sub lstch_MouseClick(sender As Object, e As MouseEventArgs) Handles lstch.MouseClick
        If e.Button = MouseButtons.Right Then
            ' The same rule as for lstDevices: the menu appears only over the focused row, and its
            ' entries act on lstch.
            If lstch.FocusedItem IsNot Nothing AndAlso lstch.FocusedItem.Bounds.Contains(e.Location) Then
                Dim contextMenu = New ContextMenu()
                contextMenu.MenuItems.Add("Aktif Yap", New EventHandler(AddressOf lstchAktif_Click))
                contextMenu.MenuItems.Add("Pasif Yap", New EventHandler(AddressOf lstchPasif_Click))
                contextMenu.MenuItems.Add("Sil", New EventHandler(AddressOf lstchSil_Click))
                contextMenu.Show(lstch, e.Location)
            End If
        End If
    End Sub
    Private Sub lstchPasif_Click(ByVal sender As Object, ByVal e As EventArgs)
        tmchzlarPasif()
    End Sub
    Private Sub lstchSil_Click(ByVal sender As Object, ByVal e As EventArgs)
        tmchzlarSil()
    End Sub
    Private Sub lstDevicesAktif_Click(ByVal sender As Object, ByVal e As EventArgs)
        secilenAktif()
    End Sub
    Private Sub lstchAktif_Click(ByVal sender As Object, ByVal e As EventArgs)
        tmchzAktifet()
    End Sub

    ''' <summary>
    ''' The line written here has no "language=" prefix, so Form1_Load finds no setting, falls back
    ''' to tr-TR and loads tr-TR.xml.
    ''' </summary>
    Private Sub TÜRKÇEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TÜRKÇETo.Click
        ' WriteAllText replaces the whole file, so any other lines in setting.ini are lost.
        System.IO.File.WriteAllText("setting.ini", "language.tr-TR")
        Application.Restart()
    End Sub

    ''' <summary>
    ''' Writes the form Form1_Load parses, so en-US.xml is loaded after the restart.
    ''' </summary>
    Private Sub İNGİLİZCEToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles İNGİLİZCETo.Click
        System.IO.File.WriteAllText("setting.ini", "language=en-US")
        ' Restart relaunches the application, so the new language takes effect through a fresh
        ' Form1_Load.
        Application.Restart()
    End Sub

    Private Sub HakkımdaToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles HakkımdaTo.Click
        hakkimda.Show()
    End Sub

    Private Sub YardımToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YardımTo.Click
        ' The labels of yardim were already translated in Form1_Load, so it opens in the current
        ' language.
        yardim.Show()
    End Sub
End Class
