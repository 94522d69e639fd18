' Holds the single translator form, the CalriTix instance and the last device mode info, which the
' Translator module reads through dlgTranslator. ShowTranslator queries the device mode behind a
' wait form. It shows a freshly created translator only if some module status entry has feature
' bit &H200. The form is then either embedded in a parent or shown standalone, and the parent's
' original size and caption are recorded in shared Utility fields. TranslatorVisible and
' TranslatorDispose tolerate a form that was never created.
Option Explicit On

Imports FenmeTix.Utility
Imports System.Drawing
Imports System.Windows.Forms
Imports FenmeTix.NET

Public Module Utility

    Friend info As MODEINFO
    Friend irt As CalriTix
    Friend dlgTranslator As frmTranslator

    Public Function TranslatorVisible() As Boolean

        If IsNothing(dlgTranslator) Then
            Return False
        Else
            Return dlgTranslator.Visible
        End If

    End Function

    Public Sub TranslatorDispose()

        If IsNothing(dlgTranslator) Then Exit Sub

        dlgTranslator.Dispose()
        dlgTranslator = Nothing

    End Sub

    Public Sub ShowTranslator(ByVal ir As CalriTix, ByVal parent As Form, ByVal xsize As Integer, ByVal ysize As Integer, ByVal resize As Boolean)

        ' Check if form already displayed
        If TranslatorVisible() Then Exit Sub

        ' Create dialog
        irt = ir
        TranslatorDispose()
        dlgTranslator = New frmTranslator
        FenmeTix.Utility.Utility.ShowFrmDeviceWait("Reading FenmeTix Device Status .....")
        ' Lets the wait form paint before the blocking device query.
        Application.DoEvents()
        Dim modus As Object = irt.GetDeviceModeEx3Short
        FenmeTix.Utility.Utility.DisposeFrmDeviceWait()
        If IsNothing(modus) Then Exit Sub
        ' The result is told apart by its runtime type name. MODEINFO is kept in info, and
        ' NETWORKSTATUS is reported as an error. Any other type, like each early exit, leaves the
        ' new form created but unshown.
        If modus.GetType.Name = "MODEINFO" Then
            info = CType(modus, MODEINFO)
        ElseIf modus.GetType.Name = "NETWORKSTATUS" Then
            FenmeTix.Utility.Utility.FenmeTixError(CType(modus, NETWORKSTATUS))
            Exit Sub
        Else
            Exit Sub
        End If
        FenmeTix.Utility.Utility.DisposeFrmDeviceWait()
        If IsNothing(info.stat) Then Exit Sub


        Dim i As Integer
        Dim modul As Integer

        ' stat holds 16 entries per module in its first dimension, so 32 entries scan modules 0
        ' and 1. The scan stops at the first entry with bit &H200 set.
        For modul = 0 To info.stat.Length / 16 - 1
            For i = 0 To 15
                With info.stat(i, modul)
                    If (.features And &H200) <> 0 Then

                        ' Show form
                        If Not IsNothing(parent) Then

                            parent.FormBorderStyle = FormBorderStyle.Sizable
                            ' Remove form caption
                            dlgTranslator.TopLevel = False
                            dlgTranslator.FormBorderStyle = FormBorderStyle.None
                            ' add as tool window
                            parent.Controls.Add(dlgTranslator)
                        Else
                            dlgTranslator.MinimumSize = New Point(455, 450)
                            dlgTranslator.ShowInTaskbar = True
                        End If

                        dlgTranslator.Show()

                        If resize Then

                            ' Without a parent, xsize and ysize act as the bottom-right corner for
                            ' the standalone form, and no size is saved.
                            If IsNothing(parent) Then

                                dlgTranslator.Top = ysize - dlgTranslator.Height
                                dlgTranslator.Left = xsize - dlgTranslator.Width

                                FenmeTix.Utility.Utility.size_parent = Point.Empty
                                Exit Sub

                            End If

                            ' Save parent window size, set new parent size
                            If FenmeTix.Utility.Utility.size_parent.IsEmpty Then

                                FenmeTix.Utility.Utility.size_parent = parent.Size
                                FenmeTix.Utility.Utility.caption_parent = parent.Text

                            End If
                            ' With a parent, xsize and ysize are extra room added around the
                            ' embedded form.
                            parent.Size = New Point(dlgTranslator.Size.Width + xsize, dlgTranslator.Size.Height + ysize)
                        Else
                            FenmeTix.Utility.Utility.size_parent = Point.Empty
                        End If

                        Exit Sub

                    End If
                End With
            Next
        Next

        ' Reached only when no status entry has bit &H200.
        MsgBox("No FenmeTix Translator connected to your system.", MsgBoxStyle.Exclamation, "Device not found")

    End Sub


End Module
