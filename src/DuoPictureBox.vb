Class DuoPictureBox : Inherits PictureBox
    Public Property SecondaryImage As Image

    ''' <summary>
    ''' Two calls restore the original pair; a Nothing SecondaryImage leaves the box blank.
    ''' </summary>
    Public Sub toggleImage()
        Dim tempImage As Image = Image
        Image = SecondaryImage
        SecondaryImage = tempImage
    End Sub
End Class
