' Stand-in for the host program's shared helpers ElnetoShared.CYSUtil: message box, theme,
' language strings, help lookup and the title under which the host keeps its settings.
Imports System.Drawing
Imports System.IO
Imports System.Reflection

Namespace ElnetoShared
    Public Class CYSUtil
        ''' <summary>The language strings file, beside the running host program.</summary>
        Public Const LanguageStringsFile As String = "LanguageStrings.ini"

        Public Shared Function YSUtil_MsgBox(ByVal prompt As String, ByVal buttons As MsgBoxStyle, ByVal title As String) As MsgBoxResult
            Return MsgBox(prompt, buttons, title)
        End Function

        ''' <summary>Gives the control and its group boxes the host theme's colours.</summary>
        Public Shared Sub YSUtil_SetTheme(ByVal theControl As Control)
            theControl.BackColor = Color.FromArgb(234, 241, 250)
            theControl.ForeColor = SystemColors.ControlText
            For Each child As Control In theControl.Controls
                If TypeOf child Is GroupBox Then YSUtil_SetTheme(child)
            Next
        End Sub

        ''' <summary>
        ''' Fills the dictionary with the index=text lines of the [section] of the language strings
        ''' file; the keys are the indexes as text.
        ''' </summary>
        Public Shared Sub YSUtil_LoadLanguageStrings(ByRef strings As Dictionary(Of String, String), ByVal section As String)
            strings = New Dictionary(Of String, String)
            Dim inSection As Boolean = False
            For Each line As String In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, LanguageStringsFile))
                Dim separator As Integer = line.IndexOf("="c)
                If line.Trim().StartsWith("[") Then
                    inSection = String.Equals(line.Trim(), "[" & section & "]", StringComparison.OrdinalIgnoreCase)
                ElseIf inSection AndAlso separator > 0 Then
                    ' The text is kept as written, trailing blanks included.
                    strings(line.Substring(0, separator).Trim()) = line.Substring(separator + 1)
                End If
            Next
        End Sub

        ''' <summary>The text stored under the key, "" where there is none.</summary>
        Public Shared Function YSUtil_GetHelpForControl(ByVal dictionary As Dictionary(Of String, String), ByVal key As String) As String
            Dim text As String = Nothing
            If dictionary.TryGetValue(key, text) Then Return text
            Return ""
        End Function

        ''' <summary>The running host program's title: its entry assembly's title, else its name.</summary>
        Public Shared Function YSUtil_GetAppTitle() As String
            Dim entry As Assembly = Assembly.GetEntryAssembly()
            If entry Is Nothing Then Return AppDomain.CurrentDomain.FriendlyName
            Dim title As AssemblyTitleAttribute = CType(Attribute.GetCustomAttribute(entry, GetType(AssemblyTitleAttribute)), AssemblyTitleAttribute)
            If title IsNot Nothing AndAlso title.Title <> "" Then Return title.Title
            Return entry.GetName().Name
        End Function
    End Class
End Namespace
