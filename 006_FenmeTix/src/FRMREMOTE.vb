' Main window of the GUI client: it reads the command line, connects to a server through
' GUI.GUIClient and enables the menus that open the client's dialogs. On load the connection is
' made first; if it fails, the menus are turned off and frmIP is shown before the form decides
' whether to go on. Each dialog menu handler follows the same order: it returns if its dialog is
' already showing, closes every dialog through DisposeDialogs, and then shows its own one. The
' dialog is either shown in its own window or placed inside this form, depending on the
' multiwindow flag.
Option Strict Off
Option Explicit On

Imports FenmeTix.Utility

Partial Friend Class frmRemote
    Inherits Utility.FormEx
    ''' <summary>
    ''' Bus description array returned by the server; only element 0 is read, and only during Load
    ''' to decide whether the analog level menu appears.
    ''' </summary>
    Dim busline() As FenmeTix.NET.BUSLINE

	Private Sub frmRemote_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Integer
		Dim irtport As Integer = 21000
		Dim irtaddr As String = "localhost"
		Dim lang As String = ""
		Dim bi As Object

		' Element 0 is the program path, so the loop starts at 1. Each argument that is not a
		' language or the multiwindow switch replaces the address, so the last such argument wins.
		' Only all-lower or all-upper spellings are recognised.
		Dim arg() As String = System.Environment.GetCommandLineArgs()
		multiwindow = False
        For i = 1 To arg.Length - 1
            If arg(i) = "en" Or arg(i) = "EN" Then
                lang = "en"
            ElseIf arg(i) = "de" Or arg(i) = "DE" Then
                lang = "de"
            ElseIf arg(i) = "multiwindow" Or arg(i) = "MULTIWINDOW" Then
                multiwindow = True
            Else
                irtaddr = arg(i)
            End If
        Next
		' An address may carry a port after a colon. For "host:21001", IndexOf gives 4, Mid from
		' 1-based position 6 gives "21001" and Mid(…,1,4) gives "host". Without a colon, localhost
		' and 21000 stay in force unless an address argument was given. A non-numeric port makes
		' CInt throw.
		i = irtaddr.IndexOf(":")
		If i <> -1 Then
			irtport = CInt(Mid(irtaddr, i + 2))
			irtaddr = Mid(irtaddr, 1, i)
		End If

		Utility.Localize.InitTranslation(lang)
		Utility.Localize.TranslateForm(Me.Name)

		Try
			irt = New GUI.GUIClient(irtaddr, irtport)
		Catch ex As NET.FenmeTixConnectionException
			' No server there: the menus go off and frmIP asks for another address. Leaving it without
			' a connection ends the program.
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, "FenmeTix Error")
			Call DisableMenu()
			' DisableMenu blocks until frmIP closes, so irt is only tested afterwards. Exit Sub
			' keeps getBusinfo from running without a client.
			If IsNothing(irt) Then
				Me.Close()
				Exit Sub
			End If
		End Try

		' The server returns an untyped object, so its runtime type name is checked before the
		' cast to a BUSLINE array.
		bi = irt.getBusinfo()
		' The analog level menu stays hidden unless the first bus reports the capability bit
		' 1024*1024 (bit 20) in capabilities3. With Option Strict Off, the masked Integer is
		' accepted as the If condition and counts as true when it is nonzero.
		AnalogPegelToolStripMenuItem.Visible = False
		If (Not IsNothing(bi)) Then
			If bi.GetType().Name = "BUSLINE[]" Then
				busline = CType(bi, NET.BUSLINE())
				If (busline(0).capabilities3 And 1024 * 1024) Then
					AnalogPegelToolStripMenuItem.Visible = True
				End If
			End If
		End If

		' EnableMenu only sets Enabled, so a menu item hidden above stays hidden.
		Call EnableMenu()
	End Sub

	''' <summary>
	''' Turns off the connection-dependent items, then opens frmIP modally; the call returns only
	''' after that dialog is closed and disposed.
	''' </summary>
	Private Sub DisableMenu()
		Me._mnuSend_10.Enabled = False
		Me._mnuModus_10.Enabled = False
		Me._mnuModus_11.Enabled = False
		Me._mnuModus_13.Enabled = False
		Me.AnalogPegelToolStripMenuItem.Enabled = False

		frmIP.ShowDialog()
		frmIP.Dispose()
	End Sub

	Private Sub EnableMenu()
		Me._mnuSend_10.Enabled = True
		Me._mnuModus_10.Enabled = True
		Me._mnuModus_11.Enabled = True
		Me._mnuModus_13.Enabled = True
		Me.AnalogPegelToolStripMenuItem.Enabled = True
	End Sub
	Private Sub _mnuAbout_10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuAbout_10.Click
		frmAbout.Show()
	End Sub

    ''' <summary>
    ''' Template shared by every dialog handler below. A second click on an open dialog does
    ''' nothing. Otherwise all dialogs are closed first so only one is open at a time. In
    ''' multiwindow mode the dialog gets its own window; otherwise it is placed in this form at
    ''' offset 30, 60, and the title changes only if the dialog really became visible.
    ''' </summary>
    Private Sub _mnuIO_10_Click(sender As Object, e As System.EventArgs) Handles _mnuIO_10.Click
        Dim bIsMultiwindow As Boolean

        bIsMultiwindow = GUIUtility.multiwindow

        If irt.AnalogIODialogVisible() Then
            Return
        End If

        DisposeDialogs()

        If bIsMultiwindow Then
            irt.ShowAnalogIODialog()
        Else
            irt.ShowAnalogIODialog(Me, 30, 60)
            If (irt.AnalogIODialogVisible()) Then
                Me.Text = "FenmeTix GUI Client - Analog Inputs"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the analog level dialog, whose menu item Load shows only when the bus reports that
    ''' capability.
    ''' </summary>
    Private Sub AnalogPegelToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles AnalogPegelToolStripMenuItem.Click
        Dim bIsMultiwindow As Boolean

        bIsMultiwindow = GUIUtility.multiwindow

        If irt.AnalogPegelDialogVisible() Then
            Return
        End If

        DisposeDialogs()

        If bIsMultiwindow Then
            irt.ShowAnalogPegelDialog()
        Else
            irt.ShowAnalogPegelDialog(Me, 30, 60)
            If (irt.AnalogPegelDialogVisible()) Then
                Me.Text = "FenmeTix GUI Client - Analog Pegel"
            End If
        End If

    End Sub

    Private Sub _mnuSendItem_10_Click(sender As Object, e As System.EventArgs) Handles _mnuSendItem_10.Click
        Dim bIsMultiwindow As Boolean

        bIsMultiwindow = GUIUtility.multiwindow

        If irt.SendIRDialogVisible() Then
            Return
        End If

        DisposeDialogs()

        If bIsMultiwindow Then
            irt.ShowSendIRDialog()
        Else
            irt.ShowSendIRDialog(Me, 30, 60)
            If (irt.SendIRDialogVisible()) Then
                Me.Text = "FenmeTix GUI Client - Send IR Codes"
            End If
        End If
    End Sub


    ''' <summary>
    ''' _mnuModus_10, _mnuModus_11 and _mnuModus_13 are also switched on and off by EnableMenu and
    ''' DisableMenu.
    ''' </summary>
    Private Sub _mnuModus_10_Click(sender As Object, e As System.EventArgs) Handles _mnuModus_10.Click
        Dim bIsMultiwindow As Boolean

        bIsMultiwindow = GUIUtility.multiwindow

        If irt.DeviceModeDialogVisible() Then
            Return
        End If

        DisposeDialogs()

        If bIsMultiwindow Then
            irt.ShowDeviceModeDialog()
        Else
            irt.ShowDeviceModeDialog(Me, 30, 60)
            If (irt.DeviceModeDialogVisible()) Then
                Me.Text = "FenmeTix GUI Client - Device Status"
            End If
        End If
    End Sub

    Private Sub _mnuModus_11_Click(sender As Object, e As System.EventArgs) Handles _mnuModus_11.Click
        Dim bIsMultiwindow As Boolean

        bIsMultiwindow = GUIUtility.multiwindow

        If irt.LearnDialogVisible() Then
            Return
        End If

        DisposeDialogs()

        If bIsMultiwindow Then
            irt.ShowLearnDialog()
        Else
            irt.ShowLearnDialog(Me, 30, 60)
            If (irt.LearnDialogVisible()) Then
                Me.Text = "FenmeTix GUI Client - Learn IR Codes"
            End If
        End If
    End Sub

    Private Sub _mnuModus_13_Click(sender As Object, e As System.EventArgs) Handles _mnuModus_13.Click
        Dim bIsMultiwindow As Boolean

        bIsMultiwindow = GUIUtility.multiwindow

        If irt.TranslatorDialogVisible() Then
            Return
        End If

        DisposeDialogs()

        If bIsMultiwindow Then
            irt.ShowTranslatorDialog()
        Else
            irt.ShowTranslatorDialog(Me, 30, 60)
            If (irt.TranslatorDialogVisible()) Then
                Me.Text = "FenmeTix GUI Client - Translator Configuration"
            End If
        End If
    End Sub

    ''' <summary>
    ''' This item and _mnuModus_15 are not touched by EnableMenu or DisableMenu, so they stay
    ''' clickable without a connection.
    ''' </summary>
    Private Sub _mnuModus_14_Click(sender As Object, e As System.EventArgs) Handles _mnuModus_14.Click
        Dim bIsMultiwindow As Boolean

        bIsMultiwindow = GUIUtility.multiwindow

        If irt.IRDBDialogVisible() Then
            Return
        End If

        DisposeDialogs()

        If bIsMultiwindow Then
            irt.ShowIRDBDialog()
        Else
            irt.ShowIRDBDialog(Me, 30, 60)
            If (irt.IRDBDialogVisible()) Then
                Me.Text = "FenmeTix GUI Client - IRDB Upload"
            End If
        End If

    End Sub


    Private Sub _mnuModus_15_Click(sender As Object, e As System.EventArgs) Handles _mnuModus_15.Click
        Dim bIsMultiwindow As Boolean

        bIsMultiwindow = GUIUtility.multiwindow

        If irt.HTMLDialogVisible() Then
            Return
        End If

        DisposeDialogs()

        If bIsMultiwindow Then
            irt.ShowHTMLDialog()
        Else
            irt.ShowHTMLDialog(Me, 30, 60)
            If (irt.HTMLDialogVisible()) Then
                Me.Text = "FenmeTix GUI Client - HTML Upload"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reopens the address dialog so the user can pick another server while running.
    ''' </summary>
    Private Sub _mnuModus_18_Click(sender As Object, e As System.EventArgs) Handles _mnuModus_18.Click
        frmIP.ShowDialog()
        frmIP.Dispose()
    End Sub

    Private Sub _mnuModus_30_Click(sender As Object, e As System.EventArgs) Handles _mnuModus_30.Click
        Me.Close()
    End Sub

    ' Bestimmte Dialoge schließen (um nicht eine ganze Reihe der gleichen Aufrufe einfügen zu müssen)
    Friend Sub DisposeDialogs()

        irt.DeviceModeDialogDispose()
        irt.LearnDialogDispose()
        irt.SendIRDialogDispose()
        irt.HTMLDialogDispose()
        irt.IRDBDialogDispose()
        irt.TranslatorDialogDispose()
        irt.GetIRCodeDialogDispose()
        irt.AnalogIODialogDispose()
        irt.AnalogPegelDialogDispose()

    End Sub

    ''' <summary>
    ''' Keeps the first embedded translator or device-database control filling the form, minus 30 in
    ''' width and 60 or 68 in height. For a 500x400 form the translator becomes 470x340. The form is
    ''' then raised to at least 473x450; that assignment fires Resize again and the child is resized
    ''' to the new size.
    ''' </summary>
    Private Sub frmRemote_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        Dim i As Integer

        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).Name = "frmTranslator" Then
                Me.Controls(i).Height = Me.Height - 60
                Me.Controls(i).Width = Me.Width - 30
                If Me.Width < 473 Then Me.Width = 473
                If Me.Height < 450 Then Me.Height = 450
                ' MDI-Childs anpassen
                Exit For
            ElseIf Me.Controls(i).Name = "frmDeviceDB" Then
                Me.Controls(i).Height = Me.Height - 68
                Me.Controls(i).Width = Me.Width - 30
                If Me.Width < 473 Then Me.Width = 473
                If Me.Height < 450 Then Me.Height = 450
                ' MDI-Childs anpassen
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same template for the IR hexcode dialog, which DisposeDialogs also closes.
    ''' </summary>
    Private Sub IToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles IToolStripMenuItem.Click
        Dim bIsMultiwindow As Boolean

        bIsMultiwindow = GUIUtility.multiwindow

        If irt.GetIRCodeDialogVisible() Then
            Return
        End If

        DisposeDialogs()

        If bIsMultiwindow Then
            irt.ShowGetIRCodeDialog()
        Else
            irt.ShowGetIRCodeDialog(Me, 30, 60)
            If (irt.GetIRCodeDialogVisible()) Then
                Me.Text = "FenmeTix GUI Client - Get IR Hexcodes"
            End If
        End If

    End Sub


    Private Sub MainMenu1_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MainMenu1.ItemClicked

    End Sub
End Class
