''' <summary>
''' The Help window. Form1_Load fills its title, group caption and how-to text from the language
''' file, and the Yardım menu shows it.
''' </summary>
Public Class yardim

End Class
