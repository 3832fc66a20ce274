''' <summary>
''' Runs real startup through Main, closes the first open form at first idle, and checks that it was
''' Form1 and that settings were saved once.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsForm1AndSavesSettingsOnceAtExit()
        Dim saves = 0
        AddHandler WindowsApplication1.My.MySettings.Default.SettingsSaving, Sub() saves += 1
        Dim shown As Form = Nothing
        Dim closeShown As EventHandler = Nothing
        closeShown = Sub()
                         ' Unhooking first stops later idle events from closing forms again.
                         RemoveHandler Application.Idle, closeShown
                         shown = Application.OpenForms(0)
                         shown.Close()
                     End Sub
        AddHandler Application.Idle, closeShown
        WindowsApplication1.My.MyApplication.Main(New String() {})
        Assert.IsType(Of Form1)(shown)
        Assert.Equal(1, saves)
    End Sub

End Class
