''' <summary>
''' Test helpers. Until the program's window runs, the rules run on the test thread; after that,
''' on the program's own thread, where no timer tick can change the shared buffers meanwhile.
''' </summary>
Public Module Program
    Friend UiForm As Form

    Friend Sub OnUi(ByVal action As Action)
        If UiForm Is Nothing Then action() Else UiForm.Invoke(action)
    End Sub
End Module
