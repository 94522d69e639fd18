' Polls a device through irt for four analog inputs and for one-wire temperature sensors, and
' shows the readings on indexed label pairs. Two timers drive the page: Timer1 refreshes analog
' values on the first tab, and Timer2 refreshes temperatures while any sensor is checked.
' Switching tabs swaps which timer runs. GetOneWire writes sensor IDs as hex text into lstSensors,
' and showTemps parses that same text back into bytes, so both must keep one layout. A
' NETWORKSTATUS result stops the active timer and is passed to FenmeTixError.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices
Imports FenmeTix.NET
Imports System.threading

Friend Class frmAnalogIO

    Private Sub cmdEnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnd.Click
        Me.Timer1.Enabled = False
        ' restore size and caption of parent
        If Not size_parent.IsEmpty Then
            ' The parent's size and caption are put back only when a size was recorded for it.
            Me.Parent.Size = size_parent
            Me.Parent.Text = caption_parent
        End If
        size_parent = Nothing
        ' diaAnalogIO = the active form in parent
        ' must be set to nothing
        diaAnalogIO = Nothing
        Me.Dispose()
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        showAnalogStatus()
    End Sub

    Private intEnd As Short

    Private Sub showAnalogStatus()
        Dim result As Object
        Dim analogval As ANALOGSTATUS
        Dim i As Integer
        Dim ns As NETWORKSTATUS

        ' The result is an Object that holds either an ANALOGSTATUS or a NETWORKSTATUS, so its
        ' type is tested by name before it is cast.
        result = irt.getAnalogInput(0, 15, 1)
        If IsNothing(result) Then
            Me.Timer1.Enabled = False
            Exit Sub
        End If
        If result.GetType.Name = "NETWORKSTATUS" Then
            ns = result
            Me.Timer1.Enabled = False
            ' Pending window messages are processed before the error is reported, after the timer
            ' has been stopped so no further tick can run.
            Application.DoEvents()
            FenmeTixError(ns)
            Exit Sub
        End If
        analogval = result

        ' When mode is Nothing, the labels keep their previous state.
        If IsNothing(analogval.mode) Then Exit Sub
        ' Only the first four slots are shown; mode 0 marks a slot as disabled. getControl finds
        ' each label by its name prefix and index.
        For i = 0 To 3
            If (analogval.mode(i) = 0) Then
                getControl("lblTitel", i).Enabled = False
                getControl("lblValue", i).Enabled = False
                getControl("lblValue", i).Text = "Not enabled"
            Else
                getControl("lblTitel", i).Enabled = True
                ' CInt rounds the value, so 12.6 shows as "13".
                getControl("lblValue", i).Text = CStr(CInt(analogval.value(i)))
                getControl("lblValue", i).Enabled = True
            End If
        Next i
        ' A count of zero stops polling until the page is selected again.
        If analogval.count = 0 Then
            Me.Timer1.Enabled = False
        End If
    End Sub

    Private Sub GetOneWire()
        Dim result As Object
        Dim analogval As ANALOGSTATUS
        Dim i As Integer
        Dim k As Integer
        Dim ns As NETWORKSTATUS

        result = irt.getAnalogSensorIDs(0)
        If result.GetType.Name = "NETWORKSTATUS" Then
            ns = result
            Me.Timer1.Enabled = False
            Application.DoEvents()
            FenmeTixError(ns)
            Exit Sub
        End If
        analogval = result
        Me.lstSensors.Items.Clear()
        Me.cmbResolution.SelectedIndex = 0
        Me.cmbResolution.Enabled = False
        If IsNothing(analogval) Then Exit Sub
        For i = 0 To 15
            ' Only slots whose mode is 16 are listed. A first ID byte of 40 on any of them enables
            ' the resolution choice.
            If (analogval.mode(i) = 16) Then
                If analogval.id(i)(0) = 40 Then
                    Me.cmbResolution.Enabled = True
                End If
                ' The prefix is exactly 11 characters, so the hex digits of byte k start at
                ' position 11 + 2k; showTemps depends on this.
                Dim text As String = "  TEMP  ID "
                For k = 0 To 7
                    ' X2 gives two uppercase hex digits per byte, which makes 16 characters for
                    ' the 8 bytes.
                    text = text & Format(analogval.id(i)(k), "X2")
                Next k
                Me.lstSensors.Items.Add(text, False)
            End If
        Next i
        Me.cmbResolution.SelectedIndex = 0
    End Sub

    Private Sub frmAnalogIO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Short

        For i = 0 To 3
            getControl("lblValue", i).Enabled = False
        Next i
        ' show analog Status when you load the form
        showAnalogStatus()
        ' start analog Status timer
        Me.Timer1.Enabled = True
    End Sub

    Private Sub tabAnalog_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabAnalog.SelectedIndexChanged
        Dim i As Short
        If (Me.tabAnalog.SelectedIndex = 0) Then
            For i = 0 To 3
                getControl("lblValue", i).Enabled = False
            Next i
            ' show analog Status when the page is selected
            showAnalogStatus()
            ' start analog Status timer
            Me.Timer1.Enabled = True
            Me.Timer2.Enabled = False
        Else
            For i = 0 To 3
                getControl("lblTemp", i).Enabled = False
                getControl("lblTempValue", i).Enabled = False
                getControl("lblTempValue", i).Text = "Not enabled"
            Next i
            Me.Timer1.Enabled = False
            ' detect OneWire sensors
            GetOneWire()
        End If
    End Sub

    Private Sub showTemps()
        Dim result As Object
        Dim analogval As ANALOGSTATUS
        Dim i As Integer
        Dim j As Integer
        Dim ns As NETWORKSTATUS
        ' There is room for 16 IDs of 8 bytes each. They are filled in the order the items are
        ' checked, and count tracks how many are used.
        Dim id(15)() As Byte
        Dim count As Integer

        For i = 0 To 15
            ReDim id(i)(7)
        Next i
        count = 0
        For i = 0 To Me.lstSensors.Items.Count - 1
            If Me.lstSensors.GetItemChecked(i) Then
                For j = 0 To 7
                    ' For j = 3, characters 17 and 18 of the item text are read as one hex byte.
                    id(count)(j) = Convert.ToByte(Me.lstSensors.Items(i).ToString.Substring(11 + j * 2, 2), 16)
                Next j
                count = count + 1
            End If
        Next i

        ' Resolution index 2 gives 10 Or 128 = 138, and index 0 leaves 10.
        result = irt.getAnalogInput(0, count, CByte(10 Or Me.cmbResolution.SelectedIndex * 64), id)
        If result.GetType.Name = "NETWORKSTATUS" Then
            ns = result
            Me.Timer2.Enabled = False
            Application.DoEvents()
            FenmeTixError(ns)
            Exit Sub
        End If
        analogval = result
        If IsNothing(analogval.mode) Then Exit Sub
        For i = 0 To 3
            If (analogval.mode(i) = 0) Then
                getControl("lblTemp", i).Enabled = False
                getControl("lblTempValue", i).Enabled = False
                getControl("lblTempValue", i).Text = "Not enabled"
            Else
                getControl("lblTemp", i).Enabled = True
                ' The raw value is divided by 100, so 2150 displays as 21.5; Option Strict Off
                ' allows the implicit conversion to text.
                getControl("lblTempValue", i).Text = analogval.value(i) / 100
                getControl("lblTempValue", i).Enabled = True
            End If
        Next i
    End Sub

    Private Sub lstSensors_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSensors.SelectedValueChanged
        Dim i As Integer
        Dim count As Integer
        count = 0
        For i = 0 To Me.lstSensors.Items.Count - 1
            If Me.lstSensors.GetItemChecked(i) Then
                count = count + 1
            End If
        Next i
        ' Timer2 runs only while at least one sensor is checked, and an immediate read gives
        ' feedback without waiting for the first tick.
        If count > 0 Then
            Me.Timer2.Enabled = True
            showTemps()
        Else
            Me.Timer2.Enabled = False
        End If

    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        showTemps()
    End Sub
End Class
