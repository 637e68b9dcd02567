' Stand-in for System.DirectoryServices.AccountManagement, which Mono lacks and whose NuGet package
' works on Windows only. It holds only what Form1 calls and does the work through
' System.DirectoryServices on "LDAP://" & name, the path form that Form1 uses itself.
Namespace System.DirectoryServices.AccountManagement

    Public Enum ContextType
        Domain = 1
    End Enum

    Public Enum IdentityType
        SamAccountName = 0
    End Enum

    ''' <summary>The server and the credentials that every search and change binds with.</summary>
    Public Class PrincipalContext
        Implements IDisposable

        Friend ReadOnly Root As DirectoryEntry

        Public Sub New(contextType As ContextType, name As String, userName As String, password As String)
            Root = New DirectoryEntry("LDAP://" & name, userName, password)
        End Sub

        Friend Function Search(filter As String) As List(Of DirectoryEntry)
            Dim found As New List(Of DirectoryEntry)
            For Each result As SearchResult In New DirectorySearcher(Root, filter).FindAll()
                found.Add(result.GetDirectoryEntry())
            Next
            Return found
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Root.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' An account read from the directory, or, made with New, a query filter of Name and Enabled.
    ''' </summary>
    Public MustInherit Class Principal
        Private Const AccountDisable As Integer = 2

        Private ReadOnly entry As DirectoryEntry

        Protected Sub New()
        End Sub

        Protected Sub New(entry As DirectoryEntry)
            Me.entry = entry
            Name = CStr(entry.Properties("cn").Value)
            SamAccountName = CStr(entry.Properties("sAMAccountName").Value)
            Enabled = (AccountControl() And AccountDisable) = 0
        End Sub

        Public Property Name As String
        Public Property SamAccountName As String
        Public Property Enabled As Boolean?

        Protected Function Read(attribute As String) As Object
            Return entry.Properties(attribute).Value
        End Function

        Private Function AccountControl() As Integer
            Return CInt(If(Read("userAccountControl"), 0))
        End Function

        ''' <summary>Writes Enabled back as bit 2 (ACCOUNTDISABLE) of userAccountControl.</summary>
        Public Sub Save()
            Dim control = AccountControl() Or AccountDisable
            If Enabled Then control -= AccountDisable
            entry.Properties("userAccountControl").Value = control.ToString()
            entry.CommitChanges()
        End Sub

        Public Sub Delete()
            entry.DeleteTree()
        End Sub

        ''' <summary>The filter's own clauses: the name pattern, and enabled accounts only when asked.</summary>
        Friend Function Clauses() As String
            Dim filter = "(cn=" & Name & ")"
            If Enabled Then filter &= "(!(userAccountControl:1.2.840.113556.1.4.803:=" & AccountDisable & "))"
            Return filter
        End Function
    End Class

    Public Class ComputerPrincipal
        Inherits Principal

        Private Sub New(entry As DirectoryEntry)
            MyBase.New(entry)
        End Sub

        ''' <summary>The computer whose cn or sAMAccountName is the value, or Nothing.</summary>
        Public Shared Function FindByIdentity(context As PrincipalContext, identityValue As String) As ComputerPrincipal
            Dim found = context.Search("(&(objectClass=computer)(|(cn=" & identityValue & ")(sAMAccountName=" & identityValue & ")))")
            Return If(found.Count = 0, Nothing, New ComputerPrincipal(found(0)))
        End Function
    End Class

    Public Class UserPrincipal
        Inherits Principal

        Friend ReadOnly Context As PrincipalContext

        Public Sub New(context As PrincipalContext)
            Me.Context = context
        End Sub

        Friend Sub New(entry As DirectoryEntry)
            MyBase.New(entry)
        End Sub

        ''' <summary>The lastLogon FILETIME, or Nothing for an account with no recorded logon.</summary>
        Public ReadOnly Property LastLogon As DateTime?
            Get
                Dim value = Read("lastLogon")
                If value Is Nothing Then Return Nothing
                Return DateTime.FromFileTime(CLng(value))
            End Get
        End Property

        Public Function IsAccountLockedOut() As Boolean
            Return CLng(If(Read("lockoutTime"), 0)) > 0
        End Function

        Public Shared Function FindByIdentity(context As PrincipalContext, identityType As IdentityType, identityValue As String) As UserPrincipal
            Dim found = context.Search("(&(objectClass=user)(sAMAccountName=" & identityValue & "))")
            Return If(found.Count = 0, Nothing, New UserPrincipal(found(0)))
        End Function
    End Class

    ''' <summary>Asks the server for the users that the filter principal describes.</summary>
    Public Class PrincipalSearcher
        Private ReadOnly filter As UserPrincipal

        Public Sub New(queryFilter As UserPrincipal)
            filter = queryFilter
        End Sub

        Public Function FindAll() As List(Of Principal)
            Dim found As New List(Of Principal)
            For Each entry In filter.Context.Search("(&(objectClass=user)" & filter.Clauses() & ")")
                found.Add(New UserPrincipal(entry))
            Next
            Return found
        End Function
    End Class
End Namespace
