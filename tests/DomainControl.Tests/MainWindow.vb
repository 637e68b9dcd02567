Imports System.IO
Imports System.Reflection

''' <summary>
''' Opens Form1 the way the program does (its default instance, shown so that Load runs) in the
''' output folder, where the language files are. Message boxes that Form1 shows meanwhile are
''' answered Yes (or closed), and their texts are kept in Messages.
''' </summary>
Public Class MainWindow
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private WithEvents answerer As New Timer With {.Interval = 50}

    Public Sub New(Optional language As String = Nothing)
        Environment.CurrentDirectory = Path.GetDirectoryName(GetType(MainWindow).Assembly.Location)
        If language IsNot Nothing Then File.WriteAllText("setting.ini", "language=" & language)
        Try
            Form.Show()
            Application.DoEvents()
        Finally
            File.Delete("setting.ini")
        End Try
        answerer.Start()
    End Sub

    ''' <summary>Loads the stand-in directory's seed afresh and fills the three boxes.</summary>
    Public Sub Connect(Optional password As String = "secret")
        Dim folder = New DirectoryInfo(Path.GetDirectoryName(GetType(MainWindow).Assembly.Location))
        Do Until File.Exists(Path.Combine(folder.FullName, "stubs", "ldap", "start.sh"))
            folder = folder.Parent
        Loop
        Using start = Process.Start(New ProcessStartInfo("bash", Path.Combine(folder.FullName, "stubs", "ldap", "start.sh")) With {.UseShellExecute = False})
            start.WaitForExit()
            Assert.Equal(0, start.ExitCode)
        End Using
        Form.txtdomain.Text = "localhost:" & If(Environment.GetEnvironmentVariable("LDAP_PORT"), "3890")
        Form.txtUsername.Text = "cn=admin,dc=corp,dc=local"
        Form.txtPassword.Text = password
    End Sub

    ''' <summary>Shows the tab that holds the button, as a user would, then clicks it.</summary>
    Public Sub Click(button As Button)
        Form.tabp.SelectedPage = CType(button.Parent, DevExpress.XtraBars.Navigation.NavigationPageBase)
        button.PerformClick()
    End Sub

    ''' <summary>The first column of each row that the list shows.</summary>
    Public Shared Function Names(list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text).ToArray()
    End Function

    Public Shared Function Row(list As ListView, name As String) As ListViewItem
        Return list.Items.Cast(Of ListViewItem)().Single(Function(item) item.Text = name)
    End Function

    Public ReadOnly Property Form As Form1
        Get
            Return Global.DomainControl.My.MyProject.Forms.Form1
        End Get
    End Property

    Public ReadOnly Property Help As yardim
        Get
            Return Global.DomainControl.My.MyProject.Forms.yardim
        End Get
    End Property

    Private Sub answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        For Each shown As Form In Application.OpenForms
            Dim text = shown.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Messages.Add(CStr(text.GetValue(shown)))
                shown.DialogResult = DialogResult.Yes
                Return
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answerer.Dispose()
        Global.DomainControl.My.MyProject.Forms.yardim = Nothing
        Global.DomainControl.My.MyProject.Forms.hakkimda = Nothing
        Global.DomainControl.My.MyProject.Forms.Form1 = Nothing
    End Sub
End Class
