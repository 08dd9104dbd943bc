Imports System.Reflection

''' <summary>The host's part in the tests: records what the page calls back, late-bound.</summary>
Public Class RecordingHost
    Public StatusChanges As Integer
    Public ReadOnly HotHelp As New List(Of String)

    Public Sub OnStatusChange()
        StatusChanges += 1
    End Sub

    Public Sub SetHotHelp(ByVal helpText As String, ByVal errorState As String)
        HotHelp.Add(helpText & "|" & errorState)
    End Sub
End Class

''' <summary>
''' Opens the page as its host does: created by ProgId, handed the host with SetHost, shown on a
''' form. Settings that an earlier run saved are deleted first. A message box that appears is
''' closed and its title kept in Boxes; one that the test does not take fails it.
''' </summary>
Public MustInherit Class PageTestBase
    Implements IDisposable

    Protected Const Section As String = "ZoomEmailWindows"
    Protected ReadOnly Host As New RecordingHost
    Protected ReadOnly Boxes As New List(Of String)
    Protected Page As Object
    Private ReadOnly m_forms As New List(Of Form)
    Private WithEvents m_boxWatch As New Timer With {.Interval = 50}

    Protected Sub New()
        Try
            DeleteSetting(AppTitle, Section)
        Catch ex As ArgumentException
            ' Nothing saved yet.
        End Try
        m_boxWatch.Start()
    End Sub

    Protected ReadOnly Property AppTitle As String
        Get
            Return ElnetoShared.CYSUtil.YSUtil_GetAppTitle()
        End Get
    End Property

    Protected Sub OpenPage()
        Dim form As New Form
        m_forms.Add(form)
        Page = CreateObject("UC1_NET.UC1")
        Page.SetHost(Host)
        form.Controls.Add(Page)
        form.Show()
    End Sub

    Protected Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(CType(Page, Control).Controls.Find(name, True)(0), T)
    End Function

    Protected ReadOnly Property SampleZoom As Single
        Get
            Return Find(Of RichTextBox)("rtbSample").ZoomFactor
        End Get
    End Property

    ''' <summary>Raises a control's event as Windows Forms does, through its OnEventName method.</summary>
    Protected Sub Raise(ByVal name As String, ByVal onEvent As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Find(Of Control)(name), {args})
    End Sub

    Protected Sub Hover(ByVal name As String)
        Raise(name, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
    End Sub

    Protected Sub Click(ByVal name As String)
        Raise(name, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    Private Sub m_boxWatch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_boxWatch.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not m_forms.Contains(box) Then
                Boxes.Add(box.Text)
                box.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_boxWatch.Dispose()
        For Each form As Form In m_forms
            form.Dispose()
        Next
        Assert.Empty(Boxes)
    End Sub
End Class
