''' <summary>
''' Controls a device over a serial port from a form: it lists the system's serial ports, opens the
''' one named in the combo box, writes a one-character command for each on/off button, and shows
''' whatever the port sends back. The connect button's caption doubles as the connection state,
''' switching between "Connect" and "Disconnect". The command buttons and the poll timer are enabled
''' only between a successful open and a disconnect. A port search has to run first, because only a
''' search that finds ports enables the connect button. Incoming text is collected by the timer on
''' the UI thread, not by a port event.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds the last command written; every click handler overwrites it just before writing, so
    ''' nothing carries over from one click to the next.
    ''' </summary>
    Dim StrBufferOut As String
    ''' <summary>
    ''' Text read during one timer tick, cleared in that same tick once it has been shown.
    ''' </summary>
    Dim strBufferIn As String
    ''' <summary>
    ''' Everything that needs an open port starts disabled, the timer included, so nothing reads or
    ''' writes before a port is opened; the search button is the only way forward.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StrBufferOut = ""
        strBufferIn = ""
        btnConectar.Enabled = False
        btnRightOn.Enabled = False
        btnRightOff.Enabled = False
        btnLeftOn.Enabled = False
        btnLeftOff.Enabled = False
        btnBackOn.Enabled = False
        btnBackOff.Enabled = False
        btnPlatformOn.Enabled = False
        btnPlatformOff.Enabled = False
        btnWarmOn.Enabled = False
        btnWarmOff.Enabled = False
        btnFanOn.Enabled = False
        btnFanOff.Enabled = False
        btnAccessory1On.Enabled = False
        btnAccessory1Off.Enabled = False
        btnAccessory2On.Enabled = False
        btnAccessory2Off.Enabled = False
        btnAllOn.Enabled = False
        btnAllOff.Enabled = False
        tmrTimer.Enabled = False
    End Sub
    ''' <summary>
    ''' The list is cleared before it is refilled, so repeated searches replace the entries instead
    ''' of adding duplicates.
    ''' </summary>
    Private Sub btnDeterminarConexion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeterminarConexion.Click
        cboPuertos.Items.Clear()
        For Each port As String In My.Computer.Ports.SerialPortNames
            cboPuertos.Items.Add(port)
        Next
        If cboPuertos.Items.Count > 0 Then
            ' The first port found becomes the combo text, and that text is what the connect
            ' handler opens; with two ports found, the first is used unless the user picks the
            ' other.
            cboPuertos.Text = CStr(cboPuertos.Items.Item(0))
            MessageBox.Show("Select USB Port")
            btnConectar.Enabled = True
        Else
            MessageBox.Show("No USB found")
            ' The same controls are disabled here as in Load, and an open port is closed, so a
            ' failed search leaves the form in its starting state.
            btnConectar.Text = "Connect"
            btnConectar.Enabled = False
            btnRightOn.Enabled = False
            btnRightOff.Enabled = False
            btnLeftOn.Enabled = False
            btnLeftOff.Enabled = False
            btnBackOn.Enabled = False
            btnBackOff.Enabled = False
            btnPlatformOn.Enabled = False
            btnPlatformOff.Enabled = False
            btnWarmOn.Enabled = False
            btnWarmOff.Enabled = False
            btnFanOn.Enabled = False
            btnFanOff.Enabled = False
            btnAccessory1On.Enabled = False
            btnAccessory1Off.Enabled = False
            btnAccessory2On.Enabled = False
            btnAccessory2Off.Enabled = False
            btnAllOn.Enabled = False
            btnAllOff.Enabled = False
            tmrTimer.Enabled = False
            spPuertos.Close()
            cboPuertos.Items.Clear()
            cboPuertos.Text = "                         "
        End If
    End Sub
    ''' <summary>
    ''' Only the button caption chooses the branch: "Connect" opens the port and enables the
    ''' controls, "Disconnect" reverses both, and any other caption does nothing.
    ''' </summary>
    Private Sub btnConectar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConectar.Click
        If btnConectar.Text = "Connect" Then
            ' The combo text can be typed by hand, so the port name is whatever is shown there,
            ' not only a listed port. It is opened before anything shows it connected, so a busy or
            ' missing port leaves the form as it was.
            Try
                spPuertos.PortName = cboPuertos.Text
                spPuertos.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
            ' This is reached only after Open has succeeded, so an enabled command button always
            ' means the port was opened.
            btnConectar.Text = "Disconnect"
            btnRightOn.Enabled = True
            btnRightOff.Enabled = True
            btnLeftOn.Enabled = True
            btnLeftOff.Enabled = True
            btnBackOn.Enabled = True
            btnBackOff.Enabled = True
            btnPlatformOn.Enabled = True
            btnPlatformOff.Enabled = True
            btnWarmOn.Enabled = True
            btnWarmOff.Enabled = True
            btnFanOn.Enabled = True
            btnFanOff.Enabled = True
            btnAccessory1On.Enabled = True
            btnAccessory1Off.Enabled = True
            btnAccessory2On.Enabled = True
            btnAccessory2Off.Enabled = True
            btnAllOn.Enabled = True
            btnAllOff.Enabled = True
            ' The timer is started last, so polling begins only once the port is open.
            tmrTimer.Enabled = True
        ElseIf btnConectar.Text = "Disconnect" Then
            ' The timer is disabled before the port is closed, so no further tick reads from a
            ' closed port.
            btnConectar.Text = "Connect"
            btnRightOn.Enabled = False
            btnRightOff.Enabled = False
            btnLeftOn.Enabled = False
            btnLeftOff.Enabled = False
            btnBackOn.Enabled = False
            btnBackOff.Enabled = False
            btnPlatformOn.Enabled = False
            btnPlatformOff.Enabled = False
            btnWarmOn.Enabled = False
            btnWarmOff.Enabled = False
            btnFanOn.Enabled = False
            btnFanOff.Enabled = False
            btnAccessory1On.Enabled = False
            btnAccessory1Off.Enabled = False
            btnAccessory2On.Enabled = False
            btnAccessory2Off.Enabled = False
            btnAllOn.Enabled = False
            btnAllOff.Enabled = False
            tmrTimer.Enabled = False
            spPuertos.Close()
        End If
    End Sub
    ''' <summary>
    ''' Polls the port instead of handling its data event, so the text box is updated on the UI
    ''' thread; replies can show up to one timer interval late.
    ''' </summary>
    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        ' ReadExisting returns every character buffered so far, so a single tick may show several
        ' replies joined together or only part of one.
        If spPuertos.BytesToRead > 0 Then strBufferIn = spPuertos.ReadExisting()
        If strBufferIn <> "" Then
            ' The box is overwritten, not appended to, so only the latest chunk is visible; when
            ' nothing has arrived it keeps its previous text.
            txtBufferIn.Text = strBufferIn
            strBufferIn = ""
        End If
    End Sub
    Private Sub btnRightOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRightOn.Click
        ' Unsent output is discarded before each write, so a new command replaces one not yet
        ' transmitted instead of queuing behind it.
        spPuertos.DiscardOutBuffer()
        ' The command set is one character per button: 0 to 9, then a to h, in the order the
        ' buttons appear.
        StrBufferOut = "0"
        spPuertos.Write(StrBufferOut)
    End Sub
    Private Sub btnRightOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRightOff.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "1"
        spPuertos.Write(StrBufferOut)
    End Sub
    ''' <summary>
    ''' Same pattern as the other command handlers: clear pending output, then write a single
    ''' character, here "2".
    ''' </summary>
    Private Sub btnLeftOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeftOn.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "2"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnLeftOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeftOff.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "3"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnBackOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackOn.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "4"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnBackOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackOff.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "5"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnPlatformOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlatformOn.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "6"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnPlatformOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlatformOff.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "7"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnWarmOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarmOn.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "8"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnWarmOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarmOff.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "9"
        spPuertos.Write(StrBufferOut)
    End Sub

    ''' <summary>
    ''' After "9" the codes continue with lowercase letters, so "a" is the eleventh command in the
    ''' sequence.
    ''' </summary>
    Private Sub btnFanOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFanOn.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "a"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnFanOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFanOff.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "b"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnAccessory1On_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccessory1On.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "c"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnAccessory1Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccessory1Off.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "d"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnAccessory2On_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccessory2On.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "e"
        spPuertos.Write(StrBufferOut)
    End Sub

    Private Sub btnAccessory2Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccessory2Off.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "f"
        spPuertos.Write(StrBufferOut)
    End Sub

    ''' <summary>
    ''' "g" is a single command of its own; this handler does not send the separate on codes for
    ''' each output.
    ''' </summary>
    Private Sub btnAllOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllOn.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "g"
        spPuertos.Write(StrBufferOut)
    End Sub

    ''' <summary>
    ''' "h" likewise turns everything off with one character instead of repeating the individual off
    ''' codes.
    ''' </summary>
    Private Sub btnAllOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllOff.Click
        spPuertos.DiscardOutBuffer()
        StrBufferOut = "h"
        spPuertos.Write(StrBufferOut)
    End Sub
End Class
