<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The jobs of the page, each run the way its host runs it.</summary>
Public Class UC1Tests
    Inherits PageTestBase

    ''' <summary>
    ''' Opening the page loads the defaults and the language strings: 150 for both zooms, always
    ''' zoom, a 50 timer, and a label text from the strings file. The help sent for lblSample ends
    ''' in "|" because RecordingHost joins help and error with "|", and the error part is empty.
    ''' Loading by itself must leave the page clean.
    ''' </summary>
    <Fact>
    Public Sub OpeningShowsTheDefaultsAndLanguageStringsWithoutAnErrorBox()
        OpenPage()

        Assert.Equal(150D, Find(Of NumericUpDown)("nudExplorerZoomPercentage").Value)
        Assert.Equal(150, Find(Of TrackBar)("tbInspectorZoomPercentage").Value)
        Assert.True(Find(Of RadioButton)("optAlwaysZoom").Checked)
        Assert.Equal("50", Find(Of TextBox)("txtTimerDelayExplorer").Text)
        Assert.Equal("Explorer Zoom Percentage:", Find(Of Label)("lblExplorerZoomPercentage").Text)
        Hover("lblSample")
        Assert.Equal("The sample below shows the zoom you chose.|", Host.HotHelp.Last())
        Assert.False(Page.Dirty)
    End Sub

    ''' <summary>
    ''' Moving the slider updates the number box and the other way round. A 30 percent explorer zoom
    ''' previews at 0.64, not 0.30.
    ''' </summary>
    <Fact>
    Public Sub ExplorerSliderAndNumberBoxKeepInStepAndPreviewTheZoomNeverBelow064()
        OpenPage()

        Find(Of TrackBar)("tbExplorerZoomPercentage").Value = 200
        Assert.Equal(200D, Find(Of NumericUpDown)("nudExplorerZoomPercentage").Value)
        Assert.Equal(2.0F, SampleZoom)
        Find(Of NumericUpDown)("nudExplorerZoomPercentage").Value = 30
        Assert.Equal(30, Find(Of TrackBar)("tbExplorerZoomPercentage").Value)
        Assert.Equal(0.64F, SampleZoom)
        Assert.True(Page.Dirty)
        ' Two value changes produce two OnStatusChange calls, so the mirrored update on the
        ' partner control makes no extra call.
        Assert.Equal(2, Host.StatusChanges)
    End Sub

    <Fact>
    Public Sub InspectorSliderAndNumberBoxKeepInStepAndPreviewTheZoom()
        OpenPage()

        Find(Of TrackBar)("tbInspectorZoomPercentage").Value = 50
        Assert.Equal(50D, Find(Of NumericUpDown)("nudInspectorZoomPercentage").Value)
        ' A 50 percent inspector zoom also previews at 0.64, while 250 previews at 2.5.
        Assert.Equal(0.64F, SampleZoom)
        Find(Of NumericUpDown)("nudInspectorZoomPercentage").Value = 250
        Assert.Equal(250, Find(Of TrackBar)("tbInspectorZoomPercentage").Value)
        Assert.Equal(2.5F, SampleZoom)
        Assert.True(Page.Dirty)
        Assert.Equal(2, Host.StatusChanges)
    End Sub

    <Fact>
    Public Sub ClickingAZoomLabelShowsThatZoomAgainAndMakesThePageDirty()
        OpenPage()
        Find(Of NumericUpDown)("nudExplorerZoomPercentage").Value = 200
        Find(Of NumericUpDown)("nudInspectorZoomPercentage").Value = 80
        ' Apply clears Dirty here, so each later Dirty assertion is caused by the label click
        ' alone.
        Page.Apply()

        Click("lblExplorerZoomPercentage")
        Assert.Equal(2.0F, SampleZoom)
        Assert.True(Page.Dirty)
        Page.Apply()
        Click("lblInspectorZoomPercentage")
        ' The inspector label shows its own value, 80 percent as 0.8, and not the explorer's 200.
        Assert.Equal(0.8F, SampleZoom)
        Assert.True(Page.Dirty)
    End Sub

    <Fact>
    Public Sub ChoosingADefaultButtonBehaviourMakesThePageDirty()
        OpenPage()

        Find(Of RadioButton)("optNeverZoom").Checked = True
        Assert.True(Page.Dirty)
        ' Applying in between shows that a change in either direction, not only the first, marks
        ' the page.
        Page.Apply()
        Find(Of RadioButton)("optAlwaysZoom").Checked = True
        Assert.True(Page.Dirty)
    End Sub

    <Fact>
    Public Sub EditingTheArrowKeysTimerMakesThePageDirty()
        OpenPage()

        Find(Of TextBox)("txtTimerDelayExplorer").Text = "75"
        Assert.True(Page.Dirty)
        ' A single text edit makes exactly one call to the host.
        Assert.Equal(1, Host.StatusChanges)
    End Sub

    <Fact>
    Public Sub HoverSendsEachControlsHelpOnce()
        OpenPage()
        Host.HotHelp.Clear()

        ' The second hover over the same control sends nothing more. Entering the frame sends its
        ' help the same way a hover would.
        Hover("tbExplorerZoomPercentage")
        Hover("tbExplorerZoomPercentage")
        Hover("nudInspectorZoomPercentage")
        Raise("frameDefaultButtonBehavior", "OnEnter", EventArgs.Empty)
        Assert.Equal({"Drag to set the zoom percentage of the explorer's email window.|",
                      "Type or pick the zoom percentage of the inspector's email window.|",
                      "Chooses what the zoom button does when an email opens.|"}, Host.HotHelp)
    End Sub

    <Fact>
    Public Sub ResetHelpTextAndEveryChangeMakeTheNextHoverSendAgain()
        OpenPage()
        Hover("optAlwaysZoom")
        Host.HotHelp.Clear()

        Assert.Equal("ok", Page.SendPropMessage("SomethingElse", ""))
        Hover("optAlwaysZoom")
        ' A message other than ResetHelpText still answers "ok" but leaves the help unchanged, so
        ' this hover sends nothing.
        Assert.Empty(Host.HotHelp)
        Assert.Equal("ok", Page.SendPropMessage("ResetHelpText", ""))
        Hover("optAlwaysZoom")
        Find(Of TextBox)("txtTimerDelayExplorer").Text = "60"
        Hover("optAlwaysZoom")
        Dim help As String = "Email windows always open at your zoom; the button turns the zoom off.|"
        ' The middle "|" falls between the two hovers, so the text edit itself sends empty help
        ' and error. That empty send is what lets the second hover send again.
        Assert.Equal({help, "|", help}, Host.HotHelp)
    End Sub

    <Fact>
    Public Sub ApplyStoresTheValuesThatLoadValuesAndTheNextOpeningShow()
        OpenPage()
        Find(Of NumericUpDown)("nudExplorerZoomPercentage").Value = 120
        Find(Of TrackBar)("tbInspectorZoomPercentage").Value = 180
        Find(Of RadioButton)("optNeverZoom").Checked = True
        Find(Of TextBox)("txtTimerDelayExplorer").Text = "75"

        Page.Apply()
        Assert.False(Page.Dirty)
        ' AlwaysZoom is stored as "False" because optNeverZoom was chosen. Every value is read
        ' back as text.
        Assert.Equal({"120", "180", "False", "75"},
                     {"ZoomPercentage", "InspectorZoomPercentage", "AlwaysZoom", "TimerDelayExplorer"}.Select(Function(key) GetSetting(AppTitle, Section, key)))
        Find(Of NumericUpDown)("nudExplorerZoomPercentage").Value = 250
        ' LoadValues replaces the unsaved 250 with the stored 120 in both explorer controls and
        ' clears Dirty.
        Page.LoadValues()
        Assert.Equal(120, Find(Of TrackBar)("tbExplorerZoomPercentage").Value)
        Assert.False(Page.Dirty)

        ' A new page on a new form replaces Page and reads the stored values back.
        OpenPage()
        Assert.Equal(120D, Find(Of NumericUpDown)("nudExplorerZoomPercentage").Value)
        Assert.Equal(180D, Find(Of NumericUpDown)("nudInspectorZoomPercentage").Value)
        Assert.True(Find(Of RadioButton)("optNeverZoom").Checked)
        Assert.Equal("75", Find(Of TextBox)("txtTimerDelayExplorer").Text)
    End Sub

    <Fact>
    Public Sub AStoredZoomOutsideTheRangeGivesTheErrorAndStopsLoading()
        SaveSetting(AppTitle, Section, "ZoomPercentage", "301")
        SaveSetting(AppTitle, Section, "InspectorZoomPercentage", "90")

        OpenPage()
        ' The base class's timer closes the error box that opens during OpenPage and keeps its
        ' title. Clearing Boxes is needed because Dispose asserts that the list is empty.
        Assert.Equal({"ZoomEmailWindows.LoadValues"}, Boxes)
        Boxes.Clear()
        ' The stored inspector value of 90 is never applied, so loading stopped at the bad
        ' explorer zoom.
        Assert.Equal(150D, Find(Of NumericUpDown)("nudInspectorZoomPercentage").Value)
    End Sub

    <Fact>
    Public Sub TheControlsFollowEnabled()
        OpenPage()

        Page.Enabled = False
        ' In Windows Forms a child control reports Enabled as False while its parent is disabled.
        Assert.False(Find(Of TrackBar)("tbExplorerZoomPercentage").Enabled)
        Page.Enabled = True
        Assert.True(Find(Of TrackBar)("tbExplorerZoomPercentage").Enabled)
    End Sub

    <Fact>
    Public Sub DirtyTellsWhetherAnythingChangedSinceOpeningOrApply()
        OpenPage()
        ' Assigning the late-bound page to IModulePropAPI only succeeds if the page implements
        ' that interface.
        Dim api As ElnetoInterfaceEngine.IModulePropAPI = Page

        Assert.False(api.Dirty)
        Find(Of TrackBar)("tbExplorerZoomPercentage").Value = 90
        Assert.True(api.Dirty)
        Page.Apply()
        Assert.False(api.Dirty)
    End Sub

    <Fact>
    Public Sub AClosedPageNoLongerCallsTheHost()
        OpenPage()
        Dim zoom As NumericUpDown = Find(Of NumericUpDown)("nudExplorerZoomPercentage")
        Host.HotHelp.Clear()

        Page.Dispose()
        ' This control was found before Dispose. Changing it afterwards must not reach the host
        ' through either callback.
        zoom.Value = 200
        Assert.Equal(0, Host.StatusChanges)
        Assert.Empty(Host.HotHelp)
    End Sub
End Class
