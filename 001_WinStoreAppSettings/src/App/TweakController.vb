Namespace App
''' <summary>Takes each settings screen's Back button back to TweakHost's buttons.</summary>
Public Module TweakController
    Friend Host As TweakHost

    Public Sub CancelTweakI()
        Host.CloseScreen()
    End Sub

    Public Sub CancelTweakII()
        Host.CloseScreen()
    End Sub

    Public Sub CancelTweakIII()
        Host.CloseScreen()
    End Sub

    Public Sub CancelWindowsStoreRegion()
        Host.CloseScreen()
    End Sub
End Module
End Namespace
