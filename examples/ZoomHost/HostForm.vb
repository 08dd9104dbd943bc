''' <summary>
''' Example host: does the host program's part for the options page and no more. It creates the
''' page by its ProgId, hands itself over with SetHost, shows the help that the page sends below
''' it, and applies it.
''' </summary>
Public Class HostForm
    Inherits Form

    Private ReadOnly m_page As Object
    Private ReadOnly m_layout As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .Dock = DockStyle.Fill}
    Private ReadOnly m_help As New Label With {.AutoSize = False, .Size = New Size(480, 40)}
    Private WithEvents m_enabled As New CheckBox With {.Text = "Enabled", .Checked = True}
    Private WithEvents m_apply As New Button With {.Text = "Apply", .Enabled = False}

    Public Sub New()
        Text = "Zoom Email Windows"
        ClientSize = New Size(500, 530)
        m_page = CreateObject("UC1_NET.UC1")
        m_page.SetHost(Me)
        m_layout.Controls.AddRange({CType(m_page, Control), m_help, m_enabled, m_apply})
        Controls.Add(m_layout)
        For Each hostPart As Control In {m_layout, m_help, m_enabled, m_apply}
            AddHandler hostPart.MouseMove, Sub() m_page.SendPropMessage("ResetHelpText", "")
        Next
    End Sub

    ''' <summary>Called by the page, late-bound, when the user changes something.</summary>
    Public Sub OnStatusChange()
        m_apply.Enabled = m_page.Dirty
    End Sub

    ''' <summary>Called by the page, late-bound, with the help of the control under the pointer.</summary>
    Public Sub SetHotHelp(ByVal helpText As String, ByVal errorState As String)
        m_help.Text = helpText & vbCrLf & errorState
    End Sub

    Private Sub m_apply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_apply.Click
        m_page.Apply()
        m_apply.Enabled = m_page.Dirty
    End Sub

    Private Sub m_enabled_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_enabled.CheckedChanged
        m_page.Enabled = m_enabled.Checked
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        m_page.Dispose()
        MyBase.OnFormClosed(e)
    End Sub
End Class

Module Program
    <STAThread>
    Sub Main()
        Application.Run(New HostForm)
    End Sub
End Module
