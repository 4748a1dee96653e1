''' <summary>
''' One test for each job in shared/jobs.md, through the program's own forms with the controller
''' stand-in behind a pty, named after the job's number and name.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub Job01_StartAndMonitor()
        StartProgram()
        ' The live readings follow on the next tick of tmrUpdateGUI.
        WaitFor(Function() Forms.frmMain.lblBatVolts.Text = "12.60", "the battery volts")
        OnUi(Sub()
                 Dim main = Forms.frmMain
                 Assert.Equal("DB Battery Charger Controller", main.lblControllerType.Text)
                 Assert.Equal("12 Volt Lead Acid", main.lblBatteryType.Text)
                 Assert.Equal("50% of Discharge", main.lblPercentDischarge.Text)
                 Assert.Equal("Enabled", main.lblESDenable.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Job13_TagName()
        StartProgram()
        OnUi(Sub()
                 Forms.frmMain.mnuSetupTagName.PerformClick()
                 Forms.frmTagName.Activate()
             End Sub)
        WaitFor(Function() Forms.frmTagName.txtTagName.Text = Forms.frmMain.lblTag.Text, "the tag in the box")
        Post(Sub()
                 Forms.frmTagName.txtTagName.Text = "PUMP STATION 4"
                 Forms.frmTagName.cmdSave.Enabled = True
                 Forms.frmTagName.cmdSave.PerformClick()
             End Sub)
        WaitFor(Function() Forms.frmMain.lblTag.Text = "PUMP STATION 4", "the new tag on the I.D. tab")
        Assert.False(OnUi(Function() Forms.frmTagName.Visible))
    End Sub
End Class
