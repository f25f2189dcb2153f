''' <summary>
''' PictureBox holding a second image that toggleImage swaps with the displayed one on each call.
''' </summary>
Class DuoPictureBox : Inherits PictureBox
    Public Property SecondaryImage As Image

    Public Sub toggleImage()
        Dim tempImage As Image = Image
        Image = SecondaryImage
        SecondaryImage = tempImage
    End Sub
End Class
