<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    ''' <summary>
    ''' Load leaves Connect and the 18 command buttons disabled, and the designer's logo and icon
    ''' come from the form's resources.
    ''' </summary>
    <Fact>
    Public Sub StartLeavesEveryCommandDisabled()
        Using form As New ORManager.Form1()
            form.Show()
            Assert.False(form.btnConectar.Enabled)
            For Each button As Button In CommandButtons(form)
                Assert.False(button.Enabled, button.Text)
            Next
            Assert.False(form.tmrTimer.Enabled)
            Assert.NotNull(form.LogoRalmeBex.Image)
            Assert.NotNull(form.Icon)
        End Using
    End Sub

    Private Shared Function CommandButtons(ByVal form As ORManager.Form1) As Button()
        Return New Button() {form.btnEnviarDato, form.btnRightOff, form.btnLeftOn, form.btnLeftOff,
            form.btnBackOn, form.btnBackOff, form.btnPlatformOn, form.btnPlatformOff, form.btnWarmOn,
            form.btnWarmOff, form.btnFanOn, form.btnFanOff, form.btnAccessory1On, form.btnAccessory1Off,
            form.btnAccessory2On, form.btnAccessory2Off, form.btnAllOn, form.btnAllOff}
    End Function
End Class
