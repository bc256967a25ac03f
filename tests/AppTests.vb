Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit

Public Class AppTests

    <Fact>
    Public Sub EachResourceIsTheBlankPlaceholderBitmap()
        ' Each of the six listed resources must be exactly 16 by 16 pixels.
        For Each image As Bitmap In {My.Resources.EvraLix_Flag, My.Resources.EvraLix_Lightening, My.Resources.image1,
                                     My.Resources.MASTER_BANNER, My.Resources.Screen_Saver, My.Resources.small_edit1}
            Assert.Equal(New Size(16, 16), image.Size)
        Next
    End Sub

    <Fact>
    Public Sub ClosingTheMainFormEndsTheProgramAndSavesTheSettings()
        Dim saved As Boolean = False
        ' Flips to True only if a settings save is raised during the run.
        AddHandler My.Settings.SettingsSaving, Sub() saved = True
        Dim shown As Form = Nothing
        Dim closeShownMainForm As EventHandler =
            Sub()
                ' Idle fires once the message loop runs, so the first open form is the main one;
                ' closing it lets Run return.
                If Application.OpenForms.Count > 0 Then shown = Application.OpenForms(0) : shown.Close()
            End Sub
        ' Without this handler, Run would block the test indefinitely.
        AddHandler Application.Idle, closeShownMainForm
        Try
            My.Application.Run(New String() {})
        Finally
            ' Detaching in Finally stops later tests from having forms closed, even if Run throws.
            RemoveHandler Application.Idle, closeShownMainForm
        End Try
        ' Fails if no form ever opened, since shown stays Nothing.
        Assert.IsType(Of Form1)(shown)
        Assert.NotNull(shown.BackgroundImage)
        Assert.True(saved)
    End Sub
End Class
