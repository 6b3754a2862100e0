' Lets the user view and change the machine's geographic location and act on it in the Windows
' Store. RefreshButton_Click is the hub: it rebuilds the shared GeoLocationInfo, reloads the
' region list and writes the current location into two labels. Load calls it first, so every later
' handler can rely on _GeoInfo and _CurrentGeoLocation being set. Apply and Convert-to-US call it
' again after a successful change. The owner-drawn list renders each region, highlighting some in
' bold red.
Imports W8MPCL
Namespace WinStoreAppSettings
Public Class UCTWindowsStoreRegion

    ''' <summary>
    ''' Replaced on every refresh; the link, US and apply handlers all call into the latest
    ''' instance.
    ''' </summary>
    Dim _GeoInfo As GeoLocationInfo
    ''' <summary>
    ''' Location text from the last refresh, reused in both labels and as the desktop shortcut's
    ''' file name.
    ''' </summary>
    Dim _CurrentGeoLocation As String

    Private Sub UCTWindowsStoreRegion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowStoreRegionLabel.ForeColor = Color.DimGray
        CurrentLocationLabel.ForeColor = Color.Red

        ' Owner drawing with a fixed height makes the combo box raise DrawItem for each item,
        ' which cbList_Draw handles.
        RegionComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        RegionComboBox.ItemHeight = 30

        AddHandler RegionComboBox.DrawItem, AddressOf cbList_Draw

        RefreshButton_Click(Nothing, Nothing)
    End Sub
    Private Sub cbList_Draw(sender As Object, e As DrawItemEventArgs)
        ' Index -1 arrives when the box is drawn with no item to show.
        If e.Index = -1 Then
            Return
        End If
        Dim cbList As ComboBox = CType(sender, ComboBox)
        ' Items are cast straight to DataRowView, so the list must be bound to data rows; the text
        ' comes from the DisplayMember column.
        Dim row As DataRowView = DirectCast(cbList.Items(e.Index), DataRowView)
        Dim itemText = Convert.ToString(row(cbList.DisplayMember))
        e.DrawBackground()

        Dim foreBrush As System.Drawing.SolidBrush

        ' Items whose text contains this resource string are drawn bold red; all others use the
        ' normal item colour.
        If itemText.Contains(My.Resources.VietNamStoreName) Then
            foreBrush = New SolidBrush(Color.Red)
            Dim boldFont As System.Drawing.Font = New System.Drawing.Font(e.Font, System.Drawing.FontStyle.Bold)
            e.Graphics.DrawString(itemText, boldFont, foreBrush, e.Bounds, StringFormat.GenericDefault)
            boldFont.Dispose()
        Else

            foreBrush = New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(itemText, e.Font, foreBrush, e.Bounds, StringFormat.GenericDefault)
        End If
        foreBrush.Dispose()

        e.DrawFocusRectangle()
    End Sub

    Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
        TweakController.CancelWindowsStoreRegion()
    End Sub

    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        ' The data source is cleared first because WinForms refuses Items.Clear while a DataSource
        ' is bound.
        RegionComboBox.DataSource = Nothing
        RegionComboBox.Items.Clear()

        _GeoInfo = New GeoLocationInfo(RegionComboBox)
        _GeoInfo.GetAllGeoLocations()
        _CurrentGeoLocation = _GeoInfo.GetCurrentGeoLocation()
        CurrentLocationLabel.Text = My.Resources.WindowsStoreCurrentGeoLocationRegion & _CurrentGeoLocation
        ConvertToCurrentStoreLink.Text = My.Resources.ConvertToCurrentLocationStore1 & _CurrentGeoLocation & My.Resources.ConvertToCurrentLocationStore2
    End Sub

    Private Sub ConvertToCurrentStoreLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles ConvertToCurrentStoreLink.LinkClicked
        Dim geoid = _GeoInfo.GetCurrentGeoID()

        ' The file name is built as Desktop\<location>.url, and the target argument is
        ' "go/?query=" plus the geo id.
        Dim shortcutFile = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\" & _CurrentGeoLocation & ".url"
        Dim SourceFile = Application.StartupPath & "\" & My.Resources.CheckExistURLFile

        ' A success message appears only when CreateShortcut returns True; failure shows nothing.
        If Shortcut.CreateShortcut(shortcutFile, SourceFile, PublicEnum.EnumActionType.Go.ToString.ToLower & "/?query=" & geoid, "", 0, "", "", Keys.None, ProcessWindowStyle.Normal, False) Then
            MessageBox.Show(My.Resources.CreateShortCutDesktopSuccesfully, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub OpenWindowsStoreButton_Click(sender As Object, e As EventArgs) Handles OpenWindowsStoreButton.Click
        Dim storeProcess As New Diagnostics.Process
        ' Environment variables in the resource command are expanded before the process starts.
        storeProcess.StartInfo.FileName = Environment.ExpandEnvironmentVariables(My.Resources.WindowsStoreCommandName)
        storeProcess.StartInfo.Arguments = My.Resources.WindowsStoreCommandParams
        storeProcess.Start()
    End Sub

    Private Sub ConvertToUSButton_Click(sender As Object, e As EventArgs) Handles ConvertToUSButton.Click
        If _GeoInfo.ChangeToUS() Then
            RefreshButton_Click(Nothing, Nothing)
            MessageBox.Show(My.Resources.ChangeToUSLocationSuccessfully, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        ' The name is read before the refresh, which rebinds the list and can change its text.
        Dim stName = RegionComboBox.Text
        ' With nothing selected, SelectedValue is Nothing and CInt yields 0, so the check below
        ' skips SetLocation.
        Dim newGeoLocation = CInt(RegionComboBox.SelectedValue)
        If newGeoLocation > 1 AndAlso _GeoInfo.SetLocation(newGeoLocation) Then
            RefreshButton_Click(Nothing, Nothing)
            MessageBox.Show(My.Resources.ChangeToLocationStoreSuccessfully1 & stName & My.Resources.ChangeToLocationStoreSuccessfully2, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
End Class
End Namespace
