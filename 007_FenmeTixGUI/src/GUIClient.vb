' Exposes the FenmeTix dialogs (translator, IR code fetch, analog level, analog I/O, IR sending,
' IR database with its HTML view, device mode and IR learning) as instance methods of a CalriTix
' client. Each dialog has a Visible query, a Dispose call and a set of Show overloads, and every
' Show overload passes Me first so the dialog is opened for this client. The overloads differ only
' in whether a parent and two integers are supplied. When the caller gives the integers, the flag
' after them is True; otherwise zeros go with False. The class keeps no state of its own, since
' opening, querying and disposing are all passed to the dialog code.
Imports FenmeTix.NET
Imports FenmeTix.Translator
Imports FenmeTix.Utility
Imports System.Windows.Forms

''' <summary>
''' Adds no fields; everything below is forwarding, so behaviour lives in CalriTix and the dialog
''' code it calls.
''' </summary>
Public Class GUIClient : Inherits CalriTix

   'Start Translator

    Public Function TranslatorDialogVisible() As Boolean
        ' The Visible and Dispose wrappers pass no arguments, not even Me, so they act on whatever
        ' translator dialog the dialog code is holding.
        Return (TranslatorVisible())
    End Function

    Public Sub TranslatorDialogDispose()
        TranslatorDispose()
    End Sub

    Public Sub ShowTranslatorDialog(ByVal parent As Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer)
        ' With a parent, the two integers are named as sizes and sent with True. The overload
        ' below fills the same argument slots with values named as a position.
        ShowTranslator(Me, parent, xsize, ysize, True)
    End Sub

    Public Sub ShowTranslatorDialog(ByVal xpos As Integer, ByVal ypos As Integer)
        ShowTranslator(Me, Nothing, xpos, ypos, True)
    End Sub

    Public Sub ShowTranslatorDialog()
        ' No parent and no integers: zeros and False. Across this class the flag is False exactly
        ' when the caller supplied no integers.
        ShowTranslator(Me, Nothing, 0, 0, False)
    End Sub

    'End Translator

    'Start GetIRCode

    Public Function GetIRCodeDialogVisible() As Boolean
        Return (GetIRCodeVisible())
    End Function

    Public Sub GetIRCodeDialogDispose()
        GetIRCodeDispose()
    End Sub

    Public Sub ShowGetIRCodeDialog()
        ShowGetIRCode(Me, Nothing, 0, 0, False)
    End Sub

    Public Sub ShowGetIRCodeDialog(ByVal parent As Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer)
        ShowGetIRCode(Me, parent, xsize, ysize, True)
    End Sub

    Public Sub ShowGetIRCodeDialog(ByVal xpos As Integer, ByVal ypos As Integer)
        ShowGetIRCode(Me, Nothing, xpos, ypos, True)
    End Sub

    Public Sub ShowGetIRCodeDialog(ByVal parent As Object)
        ' The parent is typed Object, not Form. A single Form argument therefore binds here,
        ' because this is the only one-argument overload, and it goes through with zeros and
        ' False.
        ShowGetIRCode(Me, parent, 0, 0, False)
    End Sub

    'End GetIRCode

    'Start AnalogPegel

    Public Function AnalogPegelDialogVisible() As Boolean
        Return (AnalogPegelVisible())
    End Function

    Public Sub AnalogPegelDialogDispose()
        AnalogPegelDispose()
    End Sub

    Public Sub ShowAnalogPegelDialog()
        ShowAnalogPegel(Me, Nothing, 0, 0, False)
    End Sub

    Public Sub ShowAnalogPegelDialog(ByVal parent As Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer)
        ShowAnalogPegel(Me, parent, xsize, ysize, True)
    End Sub

    Public Sub ShowAnalogPegelDialog(ByVal xpos As Integer, ByVal ypos As Integer)
        ShowAnalogPegel(Me, Nothing, xpos, ypos, True)
    End Sub

    Public Sub ShowAnalogPegelDialog(ByVal parent As Object)
        ' Same Object-typed parent overload as for GetIRCode, with zeros and False.
        ShowAnalogPegel(Me, parent, 0, 0, False)
    End Sub

    'End AnalogPegel

    'Start AnalogIO

    Public Function AnalogIODialogVisible() As Boolean
        Return (AnalogIOVisible())
    End Function

    Public Sub AnalogIODialogDispose()
        AnalogIODispose()
    End Sub

    Public Sub ShowAnalogIODialog(ByVal xpos As Integer, ByVal ypos As Integer)
        ShowAnalogIO(Me, Nothing, xpos, ypos, True)
    End Sub

    Public Sub ShowAnalogIODialog()
        ShowAnalogIO(Me, Nothing, 0, 0, False)
    End Sub

    Public Sub ShowAnalogIODialog(ByVal parent As Windows.Forms.Form)
        ' AnalogIO takes a Form parent on its own, without sizes; this path sends zeros and False
        ' just like the parameterless overload.
        ShowAnalogIO(Me, parent, 0, 0, False)
    End Sub

    Public Sub ShowAnalogIODialog(ByVal parent As Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer)
        ShowAnalogIO(Me, parent, xsize, ysize, True)
    End Sub

    'End AnalogIO

    'Start SendIR

    Public Function SendIRDialogVisible() As Boolean
        ' SendIR's helpers are reached through the SendIR name rather than unqualified like the
        ' translator and analog ones.
        Return (SendIR.SendIRVisible())
    End Function

    Public Sub SendIRDialogDispose()
        SendIR.SendIRDispose()
    End Sub

    Public Sub ShowSendIRDialog(ByVal xpos As Integer, ByVal ypos As Integer)
        SendIR.ShowSendIR(Me, Nothing, xpos, ypos, True)
    End Sub

    Public Sub ShowSendIRDialog()
        SendIR.ShowSendIR(Me, Nothing, 0, 0, False)
    End Sub

    Public Sub ShowSendIRDialog(ByVal parent As Windows.Forms.Form)
        SendIR.ShowSendIR(Me, parent, 0, 0, False)
    End Sub

    Public Sub ShowSendIRDialog(ByVal parent As Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer)
        SendIR.ShowSendIR(Me, parent, xsize, ysize, True)
    End Sub

    'End SendIR

    'Start IRDB
    Public Function HTMLDialogVisible() As Boolean
        ' The IRDB code drives two separate dialogs, an HTML view and the IRDB dialog, and each
        ' has its own Visible and Dispose pair here.
        Return (FenmeTix.IRDB.IRDB.HTMLVisible())
    End Function

    Public Function IRDBDialogVisible() As Boolean
        Return (FenmeTix.IRDB.IRDB.IRDBVisible())
    End Function

    Public Sub HTMLDialogDispose()
        FenmeTix.IRDB.IRDB.HTMLDispose()
    End Sub

    Public Sub IRDBDialogDispose()
        FenmeTix.IRDB.IRDB.IRDBDispose()
    End Sub

    Public Sub ShowIRDBDialog(ByVal xpos As Integer, ByVal ypos As Integer)
        IRDB.ShowIRDB(Me, Nothing, xpos, ypos, True)
    End Sub

    Public Sub ShowIRDBDialog()
        IRDB.ShowIRDB(Me, Nothing, 0, 0, False)
    End Sub

    Public Sub ShowIRDBDialog(ByVal parent As Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer)
        IRDB.ShowIRDB(Me, parent, xsize, ysize, True)
    End Sub

    Public Sub ShowHTMLDialog(ByVal parent As Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer)
        ' ShowHTML takes the same parent, integer and flag pattern as ShowIRDB.
        IRDB.ShowHTML(Me, parent, xsize, ysize, True)
    End Sub

    Public Sub ShowHTMLDialog(ByVal xpos As Integer, ByVal ypos As Integer)
        IRDB.ShowHTML(Me, Nothing, xpos, ypos, True)
    End Sub

    Public Sub ShowHTMLDialog()
        IRDB.ShowHTML(Me, Nothing, 0, 0, False)
    End Sub

    'End IRDB

    Public Sub New(ByVal host As String)
        ' The port is left to the one-argument CalriTix constructor.
        MyBase.New(host)
    End Sub

    ''' <summary>
    ''' The host and port are handed unchanged to CalriTix.
    ''' </summary>
    Public Sub New(ByVal host As String, ByVal port As Integer)
        MyBase.New(host, port)
    End Sub

    'Start DeviceMode

    Public Function DeviceModeDialogVisible() As Boolean
        ' Device mode follows the same four Show overloads as AnalogIO and SendIR, but the call is
        ' DeviceModeShow rather than Show-prefixed.
        Return (FenmeTix.Devicemode.DeviceMode.DeviceModeVisible())
    End Function

    Public Sub DeviceModeDialogDispose()
        FenmeTix.Devicemode.DeviceMode.DeviceModeDispose()
    End Sub

    Public Sub ShowDeviceModeDialog(ByVal xpos As Integer, ByVal ypos As Integer)
        FenmeTix.Devicemode.DeviceMode.DeviceModeShow(Me, Nothing, xpos, ypos, True)
    End Sub

    Public Sub ShowDeviceModeDialog()
        FenmeTix.Devicemode.DeviceMode.DeviceModeShow(Me, Nothing, 0, 0, False)
    End Sub

    Public Sub ShowDeviceModeDialog(ByVal parent As Windows.Forms.Form)
        FenmeTix.Devicemode.DeviceMode.DeviceModeShow(Me, parent, 0, 0, False)
    End Sub

    Public Sub ShowDeviceModeDialog(ByVal parent As Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer)
        FenmeTix.Devicemode.DeviceMode.DeviceModeShow(Me, parent, xsize, ysize, True)
    End Sub

    'End Devicemode

    'Start LearnIR
    Public Function LearnDialogVisible() As Boolean
        Return (FenmeTix.LearnIR.LearnIR.LearnIRVisible())
    End Function

    Public Sub ShowLearnDialog(ByVal remote As String)
        ' The string overloads call shorter ShowLearnIR signatures that take only the remote, or
        ' the remote and command, with no parent, integers or flag.
        FenmeTix.LearnIR.LearnIR.ShowLearnIR(Me, remote)
    End Sub

    Public Sub ShowLearnDialog(ByVal remote As String, ByVal command As String)
        FenmeTix.LearnIR.LearnIR.ShowLearnIR(Me, remote, command)
    End Sub

    Public Sub ShowLearnDialog(ByVal xpos As Integer, ByVal ypos As Integer)
        ' The eight-argument form leaves the two slots after Me as Nothing and puts the parent, if
        ' any, fourth. The seventh argument follows the True-with-integers rule, and the eighth is
        ' False in every call shown.
        FenmeTix.LearnIR.LearnIR.ShowLearnIR(Me, Nothing, Nothing, Nothing, xpos, ypos, True, False)
    End Sub

    Public Sub ShowLearnDialog()
        FenmeTix.LearnIR.LearnIR.ShowLearnIR(Me, Nothing, Nothing, Nothing, 0, 0, False, False)
    End Sub

    Public Sub ShowLearnDialog(ByVal parent As Windows.Forms.Form)
        FenmeTix.LearnIR.LearnIR.ShowLearnIR(Me, Nothing, Nothing, parent, 0, 0, False, False)
    End Sub

    Public Sub ShowLearnDialog(ByVal parent As Windows.Forms.Form, ByVal xsize As Integer, ByVal ysize As Integer)
        FenmeTix.LearnIR.LearnIR.ShowLearnIR(Me, Nothing, Nothing, parent, xsize, ysize, True, False)
    End Sub

    Public Sub LearnDialogDispose()
        ' Unlike the other sections, LearnIR has no HTML-style sibling dialog; this is its only
        ' Dispose.
        FenmeTix.LearnIR.LearnIR.LearnIRDispose()
    End Sub

    'End Learn

End Class
