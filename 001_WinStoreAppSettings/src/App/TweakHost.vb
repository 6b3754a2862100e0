Imports WinStoreAppSettings

Namespace App
''' <summary>The start window: one button per settings screen, which shows that screen in the window.</summary>
Public Class TweakHost

    Private Sub WindowsStoreButton_Click(sender As Object, e As EventArgs) Handles WindowsStoreButton.Click
        ShowScreen(New UserControlTweakI())
    End Sub

    Private Sub StartScreenButton_Click(sender As Object, e As EventArgs) Handles StartScreenButton.Click
        ShowScreen(New UCTweakStartScreen())
    End Sub

    Private Sub LockScreenButton_Click(sender As Object, e As EventArgs) Handles LockScreenButton.Click
        ShowScreen(New UserControlTweakII())
    End Sub

    Private Sub StoreRegionButton_Click(sender As Object, e As EventArgs) Handles StoreRegionButton.Click
        ShowScreen(New UCTWindowsStoreRegion())
    End Sub

    Private Sub ShowScreen(screen As UserControl)
        TweakController.Host = Me
        ButtonPanel.Visible = False
        Controls.Add(screen)
        ClientSize = screen.Size
    End Sub

    ''' <summary>Closes the screen shown and brings the buttons back.</summary>
    Friend Sub CloseScreen()
        For Each screen In Controls.OfType(Of UserControl)().ToList()
            screen.Dispose()
        Next
        ButtonPanel.Visible = True
    End Sub
End Class
End Namespace
