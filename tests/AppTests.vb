Imports System.Drawing
Imports Xunit

Public Class AppTests

    <Fact>
    Public Sub EachResourceIsTheBlankPlaceholderBitmap()
        For Each image As Bitmap In {My.Resources.EvraLix_Flag, My.Resources.EvraLix_Lightening, My.Resources.image1,
                                     My.Resources.MASTER_BANNER, My.Resources.Screen_Saver, My.Resources.small_edit1}
            Assert.Equal(New Size(16, 16), image.Size)
        Next
    End Sub
End Class
