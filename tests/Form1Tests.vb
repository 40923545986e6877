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
            Assert.All(CommandButtons(form), Sub(button) Assert.False(button.Enabled, button.Text))
            Assert.False(form.tmrTimer.Enabled)
            Assert.NotNull(form.LogoRalmeBex.Image)
            Assert.NotNull(form.Icon)
        End Using
    End Sub

    ''' <summary>
    ''' The device stand-in's port is listed and preselected, and Connect becomes usable.
    ''' </summary>
    <Fact>
    Public Sub SearchPortsPreselectsTheFirstPort()
        Using form As New ORManager.Form1()
            form.Show()
            SearchPorts(form)
            Assert.Contains("/dev/ttyUSB0", form.cboPuertos.Items.Cast(Of String)())
            Assert.Equal(CStr(form.cboPuertos.Items.Item(0)), form.cboPuertos.Text)
            Assert.True(form.btnConectar.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Connect opens the port in the combo box and enables the commands; pressed again, it undoes both.
    ''' A name typed by hand that no port has leaves the form as it was.
    ''' </summary>
    <Fact>
    Public Sub ConnectOpensThePortAndDisconnectClosesIt()
        Using form As New ORManager.Form1()
            form.Show()
            SearchPorts(form)
            form.cboPuertos.Text = "/dev/ttyNONE"
            PressClosingMessages(form, form.btnConectar)
            AssertDisconnected(form)
            ConnectToTheStandIn(form)
            Assert.True(form.spPuertos.IsOpen)
            Assert.Equal("Disconnect", form.btnConectar.Text)
            Assert.True(form.tmrTimer.Enabled)
            Assert.All(CommandButtons(form), Sub(button) Assert.True(button.Enabled, button.Text))
            form.btnConectar.PerformClick()
            AssertDisconnected(form)
        End Using
    End Sub

    ''' <summary>
    ''' Connected to the stand-in, which sends back each byte, every button's character shows in the
    ''' text box before the next button is pressed.
    ''' </summary>
    <Fact>
    Public Sub EachCommandButtonSendsItsCharacterAndTheReplyShows()
        Using form As New ORManager.Form1()
            form.Show()
            ConnectToTheStandIn(form)
            Dim buttons As Button() = CommandButtons(form)
            Dim commands As String = "0123456789abcdefgh"
            For index As Integer = 0 To buttons.Length - 1
                ' The poll timer ticks a few times with nothing to read, as it does while a user waits.
                form.txtBufferIn.Text = ""
                PumpUntil(Date.Now.AddMilliseconds(50), Function() False)
                buttons(index).PerformClick()
                PumpUntil(Date.Now.AddSeconds(5), Function() form.txtBufferIn.Text <> "")
                Assert.Equal(commands(index).ToString(), form.txtBufferIn.Text)
            Next
            form.btnConectar.PerformClick()
        End Using
    End Sub

    Private Shared Sub SearchPorts(ByVal form As ORManager.Form1)
        PressClosingMessages(form, form.btnDeterminarConexion)
    End Sub

    ''' <summary>
    ''' Presses the button; a timer closes any message box it shows, as a user would.
    ''' </summary>
    Private Shared Sub PressClosingMessages(ByVal form As ORManager.Form1, ByVal button As Button)
        Using dismiss As New Timer()
            dismiss.Interval = 100
            AddHandler dismiss.Tick, Sub()
                                         For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                             If open IsNot form Then open.Close()
                                         Next
                                     End Sub
            dismiss.Start()
            button.PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' Searches the ports, names the device stand-in's port in the combo box and presses Connect.
    ''' </summary>
    Private Shared Sub ConnectToTheStandIn(ByVal form As ORManager.Form1)
        SearchPorts(form)
        form.cboPuertos.Text = "/dev/ttyUSB0"
        form.btnConectar.PerformClick()
    End Sub

    ''' <summary>
    ''' The port is closed, the button offers Connect, and the poll timer and the commands are off.
    ''' </summary>
    Private Shared Sub AssertDisconnected(ByVal form As ORManager.Form1)
        Assert.False(form.spPuertos.IsOpen)
        Assert.Equal("Connect", form.btnConectar.Text)
        Assert.False(form.tmrTimer.Enabled)
        Assert.All(CommandButtons(form), Sub(button) Assert.False(button.Enabled, button.Text))
    End Sub

    Private Shared Sub PumpUntil(ByVal deadline As Date, ByVal done As Func(Of Boolean))
        Do Until done() OrElse Date.Now >= deadline
            Application.DoEvents()
        Loop
    End Sub

    Private Shared Function CommandButtons(ByVal form As ORManager.Form1) As Button()
        Return New Button() {form.btnRightOn, form.btnRightOff, form.btnLeftOn, form.btnLeftOff,
            form.btnBackOn, form.btnBackOff, form.btnPlatformOn, form.btnPlatformOff, form.btnWarmOn,
            form.btnWarmOff, form.btnFanOn, form.btnFanOff, form.btnAccessory1On, form.btnAccessory1Off,
            form.btnAccessory2On, form.btnAccessory2Off, form.btnAllOn, form.btnAllOff}
    End Function
End Class
