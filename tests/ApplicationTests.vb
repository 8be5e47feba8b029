Imports System.Windows.Forms
Imports Xunit

Public Class ApplicationTests

    <Fact>
    Public Sub ClosingTheProgramSavesItsSettings()
        Dim saved As Boolean
        AddHandler Global.My.MySettings.Default.SettingsSaving,
            Sub(sender, e)
                saved = True
                ' Cancelling the save lets the test observe the event without writing the settings
                ' to disk.
                e.Cancel = True
            End Sub
        ' Exiting on the first idle moment ends the message loop so that Run returns.
        AddHandler Application.Idle, Sub() Application.Exit()
        Global.My.MyProject.Application.Run(New String() {})
        Assert.True(saved)
    End Sub
End Class
