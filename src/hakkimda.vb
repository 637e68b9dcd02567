''' <summary>
''' The About window that the Hakkımda menu shows: it names the program.
''' </summary>
Public Class hakkimda

End Class
