''' <summary>
''' Shows one of the platform's policy pages; Main sets the title and the page.
''' </summary>
Public Class Legal
End Class
