''' <summary>
''' Loads nineteen app entries into a list view when the form opens, launches an entry when it is
''' double-clicked, and refreshes item commands whenever the selection changes. The form keeps no
''' state of its own: each handler passes the list view (and, on load, its image list) to
''' FormHelper, which does the work. Loading must happen before the other two handlers have anything
''' to act on.
''' </summary>
Public Class frmModernApps

	Private Sub frmModernApps_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		' BeginUpdate holds back redrawing until EndUpdate, so the nineteen additions repaint the
		' list once instead of once per item.
		livModernApps.BeginUpdate()

		' The calls differ only in the app number, which appears in the display name, detail text
		' and final key (for example "App 1", "App 1 details", "app1"); all of them share the
		' header-prefixed "Item" text and the icon folder under Application.StartupPath.
		FormHelper.AddListItem(FormHelper.Header & "Item", "App 1", livModernApps, ILModernApps, "App 1 details", "", False, Application.StartupPath & "\Icons\", "app1")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 2", livModernApps, ILModernApps, "App 2 details", "", False, Application.StartupPath & "\Icons\", "app2")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 3", livModernApps, ILModernApps, "App 3 details", "", False, Application.StartupPath & "\Icons\", "app3")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 4", livModernApps, ILModernApps, "App 4 details", "", False, Application.StartupPath & "\Icons\", "app4")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 5", livModernApps, ILModernApps, "App 5 details", "", False, Application.StartupPath & "\Icons\", "app5")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 6", livModernApps, ILModernApps, "App 6 details", "", False, Application.StartupPath & "\Icons\", "app6")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 7", livModernApps, ILModernApps, "App 7 details", "", False, Application.StartupPath & "\Icons\", "app7")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 8", livModernApps, ILModernApps, "App 8 details", "", False, Application.StartupPath & "\Icons\", "app8")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 9", livModernApps, ILModernApps, "App 9 details", "", False, Application.StartupPath & "\Icons\", "app9")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 10", livModernApps, ILModernApps, "App 10 details", "", False, Application.StartupPath & "\Icons\", "app10")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 11", livModernApps, ILModernApps, "App 11 details", "", False, Application.StartupPath & "\Icons\", "app11")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 12", livModernApps, ILModernApps, "App 12 details", "", False, Application.StartupPath & "\Icons\", "app12")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 13", livModernApps, ILModernApps, "App 13 details", "", False, Application.StartupPath & "\Icons\", "app13")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 14", livModernApps, ILModernApps, "App 14 details", "", False, Application.StartupPath & "\Icons\", "app14")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 15", livModernApps, ILModernApps, "App 15 details", "", False, Application.StartupPath & "\Icons\", "app15")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 16", livModernApps, ILModernApps, "App 16 details", "", False, Application.StartupPath & "\Icons\", "app16")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 17", livModernApps, ILModernApps, "App 17 details", "", False, Application.StartupPath & "\Icons\", "app17")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 18", livModernApps, ILModernApps, "App 18 details", "", False, Application.StartupPath & "\Icons\", "app18")

		FormHelper.AddListItem(FormHelper.Header & "Item", "App 19", livModernApps, ILModernApps, "App 19 details", "", False, Application.StartupPath & "\Icons\", "app19")

		' This pairs with BeginUpdate above; without it, the list would not redraw after loading.
		livModernApps.EndUpdate()
	End Sub

	Private Sub ThisListView_DoubleClick(sender As Object, e As EventArgs) Handles livModernApps.DoubleClick
		' A wait cursor is shown while the launch runs on the UI thread, then put back afterwards.
		' The cast of sender succeeds because this handler is attached only to livModernApps.
		Me.Cursor = Cursors.WaitCursor
		FormHelper.LaunchExistingApp(CType(sender, ListView))
		Me.Cursor = Cursors.Default
	End Sub

	''' <summary>
	''' This event also fires when an item is deselected, including between deselecting one item and
	''' selecting another, so the update can run with no item selected.
	''' </summary>
	Public Sub livModernApps_SelectedIndexChanged(sender As Object, e As EventArgs) Handles livModernApps.SelectedIndexChanged
		' The list view itself is passed rather than an item, so the same call works when nothing
		' is selected.
		FormHelper.UpdateItemCommands(livModernApps)
	End Sub
End Class
