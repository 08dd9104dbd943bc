' Settings page hosted by a container object: it loads zoom percentages, a zoom on/off choice and
' a timer delay from the application's registry settings, lets the user edit them, and writes them
' back in Apply. Two percentage pairs, each a NumericUpDown and a TrackBar, are kept in step by
' paired ValueChanged handlers that share the m_changingZoom guard. Each change also sets the zoom
' of the single sample RichTextBox. Edits go through SetDirty, which marks the page dirty and
' notifies the host unless loading is in progress. On Load the control themes itself, reads
' values, then loads language strings, help text and labels in that order, and mouse moves over
' controls push help text to the host.
Option Strict Off
Option Explicit On

Imports ElnetoShared

''' <summary>
''' Host code reaches the page through IModulePropAPI (Dirty and SendPropMessage) and the public
''' SetHost, Apply, LoadValues and Enabled members; the ProgId gives the class a COM registration
''' name.
''' </summary>
<System.Runtime.InteropServices.ProgId("UC1_NET.UC1")> Public Class UC1
	Implements ElnetoInterfaceEngine.IModulePropAPI
	' ----------------------------------------------------------------------------- BEGIN Module Code
	' ---------------------------------------------------------------------
	' Version 1.1 - Added the Zoom Percentage for the Inspector
    ' Version 1.2 2/17/11 Fix for Excel float limits in tbExplorerZoomPercentage_Change and 
    '                             lblExplorerZoomPercentage_MouseClick.  Now will not allow zoom
    '                             percentage below 64%
    ' Version 2.0 9/19/12 Defects #15578 - 'Move Arrow Keys Timer Control from General Timers to Apps Separate Timers

    ' -----------------------------------------------------------------------------
    ' REM THIS LINE FILLED IN AUTOMATICALLY -- DO NOT CHANGE IT!!
    Private Const m_section As String = "ZoomEmailWindows"
    Private Const m_friendlyName As String = "Zoom Email Windows"

    ' -----------------------------------------------------------------------------
    ' REM Module-level variables
    ' -----------------------------------------------------------------------------
    Private m_host As Object
    ''' <summary>
    ''' Set by SetDirty and cleared by Apply and at the end of LoadValues and the Load handler; the
    ''' host reads it through Dirty.
    ''' </summary>
    Private m_isDirty As Boolean
    ''' <summary>
    ''' While True, SetDirty neither marks the page dirty nor notifies the host, so filling controls
    ''' from settings does not count as a user edit.
    ''' </summary>
    Private m_initializing As Boolean

    ''' <summary>
    ''' Name of the control whose help text was last sent to the host; HandleMouseMove compares
    ''' against it so the host is called once per change of control, not on every mouse move.
    ''' </summary>
    Private m_lastHotHelp As String
    ''' <summary>
    ''' Passed to the host beside each help text; RefreshErrorState resets it to an empty string.
    ''' </summary>
    Private m_errorState As String

    ''' <summary>
    ''' Maps a control's Name to its help text; built by LoadHelpText and read by HandleMouseMove.
    ''' </summary>
    Private m_helpTexts As Dictionary(Of String, String)
    ''' <summary>
    ''' Language strings for m_section, filled during Load before LoadHelpText and
    ''' SetControlsWithLocalStrings read them by index.
    ''' </summary>
    Private m_langStrings As Dictionary(Of String, String)

    ''' <summary>
    ''' Re-entrancy guard for the zoom handlers: assigning one control of a pair raises the
    ''' partner's ValueChanged, and with the flag set that handler returns without syncing back,
    ''' updating the preview or marking the page dirty.
    ''' </summary>
    Private m_changingZoom As Boolean

    Public Sub New()
        ' The paired handlers stay off while InitializeComponent sets the zoom values: a
        ' NumericUpDown's value would reach its TrackBar before the TrackBar's Maximum is set.
        m_changingZoom = True
        Call InitializeComponent()
        ' From here on, user changes to either control of a pair reach the handlers.
        m_changingZoom = False
    End Sub

    ''' <summary>
    ''' Common path for every user edit: it marks the page dirty, calls the late-bound host's
    ''' OnStatusChange, then refreshes the error state, which also clears the host's hot help.
    ''' RefreshErrorState runs even during initialization.
    ''' </summary>
    Private Sub SetDirty()
        On Error GoTo NoChangeMade

        If Not m_initializing Then
            m_isDirty = True
            ' Without a host (before SetHost) only the local flag changes.
            If m_host IsNot Nothing Then m_host.OnStatusChange()
        End If

        RefreshErrorState()

        Exit Sub
NoChangeMade:
        Call CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, "ZoomEmailWindows.SetDirty")
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler; a switch raises CheckedChanged on each button, so
    ''' SetDirty can run twice for one click.
    ''' </summary>
    Private Sub optDefaultButtonBehavior_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optAlwaysZoom.CheckedChanged, optNeverZoom.CheckedChanged
        Call SetDirty()
    End Sub

    ''' <summary>
    ''' Any text edit counts as a change; Apply saves the text exactly as typed.
    ''' </summary>
    Private Sub txtTimerDelayExplorer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTimerDelayExplorer.TextChanged
        Call SetDirty()
    End Sub

    ''' <summary>
    ''' Explorer pair, numeric side: copy the value into the TrackBar, then show the percentage on
    ''' the sample text. Example: 150 gives ZoomFactor 1.5; 50 gives 0.5, raised to 0.64; 7000 gives
    ''' 70, lowered to 64.
    ''' </summary>
    Private Sub nudExplorerZoomPercentage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudExplorerZoomPercentage.ValueChanged
        On Error GoTo NoChangeMade
        If Not m_changingZoom Then
            m_changingZoom = True

            ' Raises the TrackBar's ValueChanged, which sees m_changingZoom and returns.
            tbExplorerZoomPercentage.Value = nudExplorerZoomPercentage.Value

            Dim ZoomFactorE As Single
            ZoomFactorE = (CSng(nudExplorerZoomPercentage.Value) / 100.0)
            ' Clamps the factor into 0.64..64 before it reaches the RichTextBox.
            If ZoomFactorE > 64.0 Then
                ZoomFactorE = 64
            ElseIf ZoomFactorE < 0.64 Then
                ZoomFactorE = 0.64
            End If
            rtbSample.ZoomFactor = ZoomFactorE

            ' Call we have a change:
            Call SetDirty()

            ' Cleared only after SetDirty, so nothing raised while this handler runs can re-enter
            ' a zoom handler.
            m_changingZoom = False

        End If

        Exit Sub
NoChangeMade:
        Call CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, "ZoomEmailWindows.nudExplorerZoomPercentage")
    End Sub

    ''' <summary>
    ''' TrackBar side of the Explorer pair, mirroring the handler above: it copies into the
    ''' NumericUpDown and derives the factor from that control.
    ''' </summary>
    Private Sub tbExplorerZoomPercentage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbExplorerZoomPercentage.ValueChanged
        On Error GoTo NoChangeMade

        If Not m_changingZoom Then
            m_changingZoom = True

            nudExplorerZoomPercentage.Value = tbExplorerZoomPercentage.Value

            Dim ZoomFactorE As Single
            ZoomFactorE = (CSng(nudExplorerZoomPercentage.Value) / 100.0)
            If ZoomFactorE > 64.0 Then
                ZoomFactorE = 64
            ElseIf ZoomFactorE < 0.64 Then
                ZoomFactorE = 0.64
            End If
            rtbSample.ZoomFactor = ZoomFactorE

            ' Call we have a change:
            Call SetDirty()

            m_changingZoom = False

        End If
        Exit Sub
NoChangeMade:
        Call CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, "ZoomEmailWindows.nudExplorerZoomPercentage")
    End Sub

    ''' <summary>
    ''' Clicking the label re-applies the Explorer percentage: the TrackBar value is copied to the
    ''' NumericUpDown and the sample is zoomed to it. Because rtbSample is shared by both pairs,
    ''' this switches the preview back to the Explorer value after the Inspector one was edited; it
    ''' also marks the page dirty.
    ''' </summary>
    Private Sub lblExplorerZoomPercentage_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblExplorerZoomPercentage.MouseClick
        On Error GoTo NoChangeMade

        If Not m_changingZoom Then
            m_changingZoom = True

            nudExplorerZoomPercentage.Value = tbExplorerZoomPercentage.Value
            Dim ZoomFactorE As Single
            ZoomFactorE = (CSng(nudExplorerZoomPercentage.Value) / 100.0)
            If ZoomFactorE > 64.0 Then
                ZoomFactorE = 64
            ElseIf ZoomFactorE < 0.64 Then
                ZoomFactorE = 0.64
            End If
            rtbSample.ZoomFactor = ZoomFactorE

            ' Call we have a change:
            Call SetDirty()

            m_changingZoom = False

        End If

        Exit Sub
NoChangeMade:
        Call CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, "ZoomEmailWindows.lblExplorerZoomPercentage_MouseClick")
    End Sub

    ''' <summary>
    ''' Runs on the Load event. LoadHelpText and SetControlsWithLocalStrings read m_langStrings, so
    ''' YSUtil_LoadLanguageStrings must run before them.
    ''' </summary>
    Private Sub UserControl_Show() Handles MyBase.Load
        '-----------------------------------------------------
        ' Executes whenever this control becomes visible.
        '-----------------------------------------------------
        On Error GoTo ErrorHandler

        ' Covers theming and LoadValues; LoadValues itself clears the flag when it finishes.
        m_initializing = True

        Call CYSUtil.YSUtil_SetTheme(Me)
        Call LoadValues()

        Call CYSUtil.YSUtil_LoadLanguageStrings(m_langStrings, m_section)
        Call LoadHelpText()
        Call SetControlsWithLocalStrings()

        Call RefreshErrorState()
        ' Clears any dirty flag set by events raised while labels and help were loaded, so a
        ' freshly shown page starts clean.
        m_isDirty = False
        m_initializing = False

        Exit Sub
ErrorHandler:
        Call CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, "ZoomEmailWindows.UserControl_Show")
    End Sub

    ''' <summary>
    ''' Mouse-move handlers only report which control is under the pointer; HandleMouseMove decides
    ''' whether the host needs new help.
    ''' </summary>
    Private Sub tbInspectorZoomPercentage_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbInspectorZoomPercentage.MouseMove
        Call HandleMouseMove(tbInspectorZoomPercentage.Name)
    End Sub

    ''' <summary>
    ''' Inspector pair, TrackBar side: the same sync and clamp logic as the Explorer handlers,
    ''' writing into the same rtbSample.
    ''' </summary>
    Private Sub tbInspectorZoomPercentage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbInspectorZoomPercentage.ValueChanged
        On Error GoTo NoChangeMade

        If Not m_changingZoom Then
            Dim ZoomFactorI As Single
            m_changingZoom = True
            ' Raises the NumericUpDown's ValueChanged, which returns early because the guard is
            ' set.
            nudInspectorZoomPercentage.Value = tbInspectorZoomPercentage.Value
            ZoomFactorI = (CSng(nudInspectorZoomPercentage.Value) / 100.0)
            If ZoomFactorI > 64.0 Then
                ZoomFactorI = 64
            ElseIf ZoomFactorI < 0.64 Then
                ZoomFactorI = 0.64
            End If
            rtbSample.ZoomFactor = ZoomFactorI

            ' Call we have a change:
            Call SetDirty()

            m_changingZoom = False
        End If

        Exit Sub
NoChangeMade:
        Call CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, "ZoomEmailWindows.tbInspectorZoomPercentage")
    End Sub

    ''' <summary>
    ''' Numeric side of the Inspector pair; mirrors the TrackBar handler above.
    ''' </summary>
    Private Sub nudInspectorZoomPercentage_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudInspectorZoomPercentage.ValueChanged
        On Error GoTo NoChangeMade

        If Not m_changingZoom Then
            Dim ZoomFactorI As Single
            m_changingZoom = True
            tbInspectorZoomPercentage.Value = nudInspectorZoomPercentage.Value
            ZoomFactorI = (CSng(nudInspectorZoomPercentage.Value) / 100.0)
            If ZoomFactorI > 64.0 Then
                ZoomFactorI = 64
            ElseIf ZoomFactorI < 0.64 Then
                ZoomFactorI = 0.64
            End If
            rtbSample.ZoomFactor = ZoomFactorI

            ' Call we have a change:
            Call SetDirty()

            m_changingZoom = False
        End If
        Exit Sub
NoChangeMade:
        Call CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, "ZoomEmailWindows.nudInspectorZoomPercentage")
    End Sub

    Private Sub lblInspectorZoomPercentage_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblInspectorZoomPercentage.MouseMove
        Call HandleMouseMove(lblInspectorZoomPercentage.Name)
    End Sub

    Private Sub nudInspectorZoomPercentage_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nudInspectorZoomPercentage.MouseMove
        Call HandleMouseMove(nudInspectorZoomPercentage.Name)
    End Sub

    ''' <summary>
    ''' Re-applies the Inspector percentage to the shared preview, the counterpart of the Explorer
    ''' label click.
    ''' </summary>
    Private Sub lblInspectorZoomPercentage_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblInspectorZoomPercentage.MouseClick
        On Error GoTo NoChangeMade

        If Not m_changingZoom Then
            Dim ZoomFactorI As Single
            m_changingZoom = True
            nudInspectorZoomPercentage.Value = tbInspectorZoomPercentage.Value
            ZoomFactorI = (CSng(nudInspectorZoomPercentage.Value) / 100.0)
            If ZoomFactorI > 64.0 Then
                ZoomFactorI = 64
            ElseIf ZoomFactorI < 0.64 Then
                ZoomFactorI = 0.64
            End If
            rtbSample.ZoomFactor = ZoomFactorI

            ' Call we have a change:
            Call SetDirty()

            m_changingZoom = False
        End If

        Exit Sub
NoChangeMade:
        Call CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, "ZoomEmailWindows.lblInspectorZoomPercentage_MouseClick")
    End Sub

    ''' <summary>
    ''' Dropping m_host makes SetDirty and HandleMouseMove skip every host call.
    ''' </summary>
    Private Sub UserControl_Terminate()
        ' REM Clean up the objects.
        m_helpTexts = Nothing
        m_host = Nothing
    End Sub

    ''' <summary>
    ''' Until this is called, no host notifications or hot help are sent; the reference is kept and
    ''' used late-bound.
    ''' </summary>
    Sub SetHost(ByRef theHost As Object)
        ' REM Remember who our container is
        m_host = theHost
    End Sub

    ReadOnly Property Dirty() As Boolean Implements ElnetoInterfaceEngine.IModulePropAPI.Dirty
        Get
            Return m_isDirty
        End Get
    End Property

    ''' <summary>
    ''' Each item is set late-bound under Option Strict Off. Only direct children of the control are
    ''' set; controls inside a frame follow their container's Enabled state.
    ''' </summary>
    WriteOnly Property Enabled() As Boolean
        Set(ByVal Value As Boolean)
            Dim item As Object
            For Each item In Me.Controls
                item.Enabled = Value
            Next
        End Set
    End Property

    ''' <summary>
    ''' Writes each value under the application title and m_section, the same keys LoadValues reads.
    ''' The NumericUpDown Decimals and the Boolean are stored as strings, so a checked Always option
    ''' becomes "True". Only optAlwaysZoom is saved, and LoadValues derives Never from it.
    ''' </summary>
    Sub Apply()
        ' REM This code takes the values shown on screen and writes them to the registry.
        ' Call the SaveSettings subroutine...
        Call SaveSetting(CYSUtil.YSUtil_GetAppTitle, m_section, "ZoomPercentage", nudExplorerZoomPercentage.Value)
        Call SaveSetting(CYSUtil.YSUtil_GetAppTitle, m_section, "InspectorZoomPercentage", nudInspectorZoomPercentage.Value)
        Call SaveSetting(CYSUtil.YSUtil_GetAppTitle, m_section, "AlwaysZoom", optAlwaysZoom.Checked.ToString)

        ' Note: This will go to the registry (if keydown or keyup events change)
        Call SaveSetting(CYSUtil.YSUtil_GetAppTitle, m_section, "TimerDelayExplorer", txtTimerDelayExplorer.Text)

        ' After saving, the page matches the registry, so it reports not dirty.
        m_isDirty = False
    End Sub

    ''' <summary>
    ''' Missing keys fall back to defaults: Always zoom on, both percentages 150, timer delay 50.
    ''' Stored strings are converted implicitly under Option Strict Off, so a non-numeric
    ''' percentage, or one outside a control's range, raises an error and jumps to ErrorHandler,
    ''' leaving the remaining values unloaded.
    ''' </summary>
    Sub LoadValues()
        ' REM This code reads in values from registry settings and fills them on screen.
        ' Load all settings
        On Error GoTo ErrorHandler

        m_initializing = True

        Dim iSwitchVal As Integer
        Dim sampleZoomPercentageE As Integer
        Dim sampleZoomPercentageI As Integer
        iSwitchVal = 8  ' Last line before error

        ' The string "True" or "False" converts to Boolean implicitly; the block further down sets
        ' the same option again.
        optAlwaysZoom.Checked = GetSetting(CYSUtil.YSUtil_GetAppTitle, m_section, "AlwaysZoom", CStr(True))

        iSwitchVal = 12 ' Last line before error
        rtbSample.Text = "This is sample text." & vbCrLf & "The quick brown fox jumped over the lazy dog."
        iSwitchVal = 10 ' Last line before error
        sampleZoomPercentageE = GetSetting(CYSUtil.YSUtil_GetAppTitle, m_section, "ZoomPercentage", CStr(150))

        ' Set so the assignments below skip the zoom handlers, which therefore neither copy
        ' between the pair nor change rtbSample.ZoomFactor; both controls of each pair are
        ' assigned directly.
        m_changingZoom = True
        nudExplorerZoomPercentage.Value = sampleZoomPercentageE
        m_changingZoom = True
        tbExplorerZoomPercentage.Value = sampleZoomPercentageE

        iSwitchVal = 18
        sampleZoomPercentageI = GetSetting(CYSUtil.YSUtil_GetAppTitle, m_section, "InspectorZoomPercentage", CStr(150))

        m_changingZoom = True
        nudInspectorZoomPercentage.Value = sampleZoomPercentageI
        m_changingZoom = True
        tbInspectorZoomPercentage.Value = sampleZoomPercentageI
        m_changingZoom = False

        iSwitchVal = 14 ' Last line before error
        ' Explicitly checks Never when the setting is False; the earlier assignment only unchecked
        ' Always.
        If GetSetting(CYSUtil.YSUtil_GetAppTitle, m_section, "AlwaysZoom", "True") Then
            optAlwaysZoom.Checked = True
        Else
            optNeverZoom.Checked = True
        End If

        iSwitchVal = 16 ' Last line before error
        ' Assigning Text raises TextChanged; SetDirty ignores it because m_initializing is still
        ' True.
        txtTimerDelayExplorer.Text = GetSetting(CYSUtil.YSUtil_GetAppTitle, m_section, "TimerDelayExplorer", "50")

        m_isDirty = False
        m_initializing = False

        Exit Sub
ErrorHandler:
        ' Resets both guards so later user edits still sync the zoom pairs and mark the page
        ' dirty.
        m_changingZoom = False
        m_initializing = False
        Call CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxStyle.OkOnly, "ZoomEmailWindows.LoadValues")
    End Sub

    ''' <summary>
    ''' Only ResetHelpText has an effect: clearing m_lastHotHelp makes the next HandleMouseMove
    ''' resend help even for the same control. Every message gets "ok".
    ''' </summary>
    Function SendPropMessage(ByRef theMessage As String, ByRef theData As String) As String Implements ElnetoInterfaceEngine.IModulePropAPI.SendPropMessage
        ' REM This function lets the module communicate with its property dialog
        If theMessage = "ResetHelpText" Then
            m_lastHotHelp = ""
        End If

        Return "ok"
    End Function

    ''' <summary>
    ''' Clears the error text and sends it to the host with empty help through HandleMouseMove("").
    ''' </summary>
    Private Sub RefreshErrorState()
        m_errorState = ""
        Call HandleMouseMove("")
    End Sub

    ''' <summary>
    ''' Label texts come from m_langStrings indices 26 to 35; help texts use 0 to 24 and 36 to 38,
    ''' so the two sets do not share an index.
    ''' </summary>
    Private Sub SetControlsWithLocalStrings()
        'method to set user control labels, checkboxes, etc. with localized strings

        frameOptions.Text = CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 26)
        lblInstructions.Text = CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 27)
        lblExplorerZoomPercentage.Text = CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 28)
        lblSample.Text = CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 29)
        frameDefaultButtonBehavior.Text = CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 30)

        optAlwaysZoom.Text = CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 31)
        optNeverZoom.Text = CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 32)

        lblArrowKeysTimer.Text = CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 33)
        lblArrowKeysTimer2.Text = CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 34)

        lblInspectorZoomPercentage.Text = CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 35)
    End Sub

    ''' <summary>
    ''' Nothing is sent without a host. Example: moving across rtbSample sends its help once; moving
    ''' onto lblSample sends that help; returning to rtbSample sends again because m_lastHotHelp
    ''' changed.
    ''' </summary>
    Private Sub HandleMouseMove(ByRef theControlName As String)
        'handles a mouse movement, gets help text
        'if necessary setting help and error state text

        Dim helpText As String = ""
        If Not m_host Is Nothing Then

            ' An empty name clears the remembered control, so help is always sent for the next
            ' control hovered.
            If theControlName = "" Then
                m_lastHotHelp = ""
                m_host.SetHotHelp(helpText, m_errorState)
                Exit Sub
            End If

            '  see if new control
            If m_lastHotHelp <> theControlName Then
                m_lastHotHelp = theControlName

                'get help text
                helpText = CYSUtil.YSUtil_GetHelpForControl(m_helpTexts, theControlName)

                'set help text and error state
                m_host.SetHotHelp(helpText, m_errorState)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A fresh dictionary is built on each call, so repeated loads do not hit Dictionary.Add's
    ''' duplicate-key exception; each control Name added must still be unique.
    ''' </summary>
    Private Sub LoadHelpText()
        ' REM This code reads in help text from the resource language file and fills it into the controls.
        ' REM Code must be written by whomever is creating the module.

        m_helpTexts = New Dictionary(Of String, String)

        'add names and help text into dic, using fieldName as key and helptext as data

        'show some hot help for the control
        m_helpTexts.Add(frameOptions.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 0))
        m_helpTexts.Add(lblInstructions.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 2))
        m_helpTexts.Add(lblExplorerZoomPercentage.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 4))
        m_helpTexts.Add(tbExplorerZoomPercentage.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 6))
        m_helpTexts.Add(nudExplorerZoomPercentage.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 8))
        m_helpTexts.Add(lblSample.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 10))
        m_helpTexts.Add(rtbSample.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 12))
        m_helpTexts.Add(frameDefaultButtonBehavior.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 14))
        m_helpTexts.Add(optAlwaysZoom.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 16))
        m_helpTexts.Add(optNeverZoom.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 18))

        m_helpTexts.Add(lblArrowKeysTimer.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 20))
        m_helpTexts.Add(txtTimerDelayExplorer.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 22))
        m_helpTexts.Add(lblArrowKeysTimer2.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 24))

        m_helpTexts.Add(lblInspectorZoomPercentage.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 36))
        m_helpTexts.Add(tbInspectorZoomPercentage.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 37))
        m_helpTexts.Add(nudInspectorZoomPercentage.Name, CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 38))

    End Sub

    ''' <summary>
    ''' Enter fires when focus moves into the frame, so keyboard navigation also shows the frame's
    ''' help.
    ''' </summary>
    Private Sub frameOptions_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frameOptions.Enter
        Call HandleMouseMove(frameOptions.Name)
    End Sub

    Private Sub lblInstructions_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblInstructions.MouseMove
        Call HandleMouseMove(lblInstructions.Name)
    End Sub

    Private Sub lblExplorerZoomPercentage_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblExplorerZoomPercentage.MouseMove
        Call HandleMouseMove(lblExplorerZoomPercentage.Name)
    End Sub

    Private Sub tbExplorerZoomPercentage_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles tbExplorerZoomPercentage.MouseMove
        Call HandleMouseMove(tbExplorerZoomPercentage.Name)
    End Sub

    Private Sub nudExplorerZoomPercentage_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles nudExplorerZoomPercentage.MouseMove
        Call HandleMouseMove(nudExplorerZoomPercentage.Name)
    End Sub

    Private Sub lblSample_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblSample.MouseMove
        Call HandleMouseMove(lblSample.Name)
    End Sub

    Private Sub rtbSample_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles rtbSample.MouseMove
        Call HandleMouseMove(rtbSample.Name)
    End Sub

    Private Sub frameDefaultButtonBehavior_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frameDefaultButtonBehavior.Enter
        Call HandleMouseMove(frameDefaultButtonBehavior.Name)
    End Sub

    Private Sub optAlwaysZoom_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles optAlwaysZoom.MouseMove
        Call HandleMouseMove(optAlwaysZoom.Name)
    End Sub

    Private Sub optNeverZoom_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles optNeverZoom.MouseMove
        Call HandleMouseMove(optNeverZoom.Name)
    End Sub

    Private Sub lblArrowKeysTimer_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblArrowKeysTimer.MouseMove
        Call HandleMouseMove(lblArrowKeysTimer.Name)
    End Sub

    Private Sub txtTimerDelayExplorer_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtTimerDelayExplorer.MouseMove
        Call HandleMouseMove(txtTimerDelayExplorer.Name)
    End Sub

    Private Sub lblArrowKeysTimer2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblArrowKeysTimer2.MouseMove
        Call HandleMouseMove(lblArrowKeysTimer2.Name)
    End Sub

	' ----------------------------------------------------------------------------- END Module Code
End Class
