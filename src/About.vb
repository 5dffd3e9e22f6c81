''' <summary>
''' The product's name and version; OK closes it.
''' </summary>
Public Class About

    Private Sub About_Load() Handles MyBase.Load
        KryptonLabel2.Values.Text = "Version " & Application.ProductVersion
    End Sub
End Class
