Imports App
Imports WinStoreAppSettings

''' <summary>The Windows Store region screen, on the native stand-in for Windows' geo functions.</summary>
Public Class RegionScreenTests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts from this location. The tests compare against it whenever an action should
    ''' leave the location unchanged, and the Vietnam entry is the one expected to be drawn bold
    ''' red.
    ''' </summary>
    Private Const Vietnam As Integer = 251
    Private ReadOnly host As New TweakHost()
    ''' <summary>
    ''' The tests use this instance to set the location before the screen opens and to read it back
    ''' after a button has run, apart from the screen's own combo box.
    ''' </summary>
    Private ReadOnly geo As New GeoLocationInfo(New ComboBox())
    Private screen As UCTWindowsStoreRegion

    ''' <summary>
    ''' The location is set before the click so that the screen's label and link reflect Vietnam
    ''' when it opens. Single then fails if the click added no screen, or more than one.
    ''' </summary>
    Public Sub New()
        ' The location is kept for the process: each test starts from Vietnam.
        geo.SetLocation(Vietnam)
        host.Show()
        host.StoreRegionButton.PerformClick()
        screen = host.Controls.OfType(Of UCTWindowsStoreRegion)().Single()
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test, so disposing the host here leaves no window from
    ''' one test to the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
    End Sub

    ''' <summary>
    ''' Items are DataRowView because the list is bound to a DataTable with Name and GeoID columns.
    ''' This reads the Name column in list order, so IndexOf gives an item's index.
    ''' </summary>
    Private Function Names() As List(Of String)
        Return screen.RegionComboBox.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("Name"))).ToList()
    End Function

    ''' <summary>
    ''' Invokes ComboBox's protected OnDrawItem through reflection to draw one item onto a white
    ''' 300x30 bitmap. It then counts the strongly red pixels (R above 200, G and B below 80). An
    ''' item drawn in black on white gives 0.
    ''' </summary>
    Private Function RedPixelsDrawnFor(name As String) As Integer
        Dim combo = screen.RegionComboBox
        Dim onDrawItem = GetType(ComboBox).GetMethod("OnDrawItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using bmp As New Bitmap(300, 30), g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            onDrawItem.Invoke(combo, {New DrawItemEventArgs(g, combo.Font, New Rectangle(0, 0, 300, 30), Names().IndexOf(name), DrawItemState.None, Color.Black, Color.White)})
            ' Walks the pixels row by row: i maps to x = i Mod 300 and y = i \ 300, so i = 301 is
            ' pixel (1, 1).
            Return Enumerable.Range(0, 300 * 30).Select(Function(i) bmp.GetPixel(i Mod 300, i \ 300)).Count(Function(c) c.R > 200 AndAlso c.G < 80 AndAlso c.B < 80)
        End Using
    End Function

    ''' <summary>
    ''' Expects 12 entries. United States must carry GeoID 244, and both the label and the link must
    ''' name the current location.
    ''' </summary>
    <Fact>
    Public Sub OpensWithEveryNationAndTheCurrentOneShown()
        Assert.Equal(12, Names().Count)
        Assert.Contains("United States", Names())
        Assert.Equal(244, screen.RegionComboBox.Items.Cast(Of DataRowView)().Single(Function(r) CStr(r("Name")) = "United States")("GeoID"))
        Assert.EndsWith("Vietnam", screen.CurrentLocationLabel.Text)
        Assert.Contains("Vietnam", screen.ConvertToCurrentStoreLink.Text)
    End Sub

    <Fact>
    Public Sub OnlyTheVietnamStoreEntryIsDrawnBoldRed()
        Assert.True(RedPixelsDrawnFor("Vietnam") > 0)
        Assert.Equal(0, RedPixelsDrawnFor("Japan"))
    End Sub

    ''' <summary>
    ''' After choosing Japan and answering OK, the location must read back as 122. Exactly one
    ''' dialog must be shown, and it must mention Japan.
    ''' </summary>
    <Fact>
    Public Sub ApplyMakesTheChosenNationTheLocation()
        screen.RegionComboBox.SelectedIndex = Names().IndexOf("Japan")

        Dim shown = Dialogs.Answering(DialogResult.OK, Sub() screen.ApplyButton.PerformClick())

        Assert.Equal(122, geo.GetCurrentGeoID())
        Assert.EndsWith("Japan", screen.CurrentLocationLabel.Text)
        Assert.Contains("Japan", Assert.Single(shown))
    End Sub

    ''' <summary>
    ''' With no selection, Apply shows no dialog and keeps Vietnam. SetLocation returns False for
    ''' 999, so an unknown id is refused.
    ''' </summary>
    <Fact>
    Public Sub ApplyWithNothingChosenAppliesNothing()
        screen.RegionComboBox.SelectedIndex = -1
        Assert.Empty(Dialogs.Answering(DialogResult.OK, Sub() screen.ApplyButton.PerformClick()))
        Assert.Equal(Vietnam, geo.GetCurrentGeoID())
        Assert.False(geo.SetLocation(999))
    End Sub

    <Fact>
    Public Sub ConvertToUSMakesTheUnitedStatesTheLocation()
        Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() screen.ConvertToUSButton.PerformClick()))
        Assert.Equal(244, geo.GetCurrentGeoID())
        Assert.EndsWith("United States", screen.CurrentLocationLabel.Text)
    End Sub

    ''' <summary>
    ''' Two refreshes must still leave 12 rows, and all 12 must be distinct, so each refresh
    ''' rebuilds the list rather than appending to it.
    ''' </summary>
    <Fact>
    Public Sub RefreshRebuildsTheListWithoutDoublingIt()
        screen.RefreshButton.PerformClick()
        screen.RefreshButton.PerformClick()
        Assert.Equal(12, Names().Distinct().Count())
        Assert.Equal(12, Names().Count)
    End Sub

    <Fact>
    Public Sub TheLinkMakesAnInternetShortcutToTheCurrentStore()
        ' OnLinkClicked is protected, so it is invoked through reflection with the link's first
        ' entry.
        Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim link = screen.ConvertToCurrentStoreLink

        Assert.Single(Dialogs.Answering(DialogResult.OK, Sub() onLinkClicked.Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})))

        ' The file holds the "Key=value" lines written by Shortcut.CreateShortcut. The 251 in
        ' Arguments equals the Vietnam constant.
        Dim lines = File.ReadAllLines(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "Vietnam.url"))
        Assert.Contains("Target=" & Application.StartupPath & "\CheckExistURL.exe", lines)
        Assert.Contains("Arguments=go/?query=251", lines)
    End Sub

    <Fact>
    Public Sub OpenWindowsStoreStartsTheStoreCommand()
        Dim log = Path.GetTempFileName()
        ' The explorer program appends its command line to the file this variable names. Setting
        ' it before the click lets WaitForText read what was launched.
        Environment.SetEnvironmentVariable("EXPLORER_STANDIN_LOG", log)
        screen.OpenWindowsStoreButton.PerformClick()
        Assert.Equal("explorer: ms-windows-store:", Dialogs.WaitForText(log).Trim())
    End Sub
End Class
