' Handles the main form's lifecycle, its keyboard shortcuts and the editing of the current land's
' address. On load, settings, the nomenclator and dictionaries are read, then either the file
' named on the command line is opened or a new file is started. Closing offers to save when land
' rows exist. Most shortcuts select a tab and then call an existing button click handler.
' EditAddress edits or creates the address of the land row chosen by currentlandid, copies it to
' that land's buildings that have no address, and revalidates the file.
Imports Controls

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only when a file is loaded with at least one land row, because the
        ' save name comes from the first land row's CADGENNO; for example, CADGENNO 1234 saves as
        ' "1234.CGXML".
        If Not (_cgfile Is Nothing) AndAlso _cgfile.Land.Rows.Count > 0 Then
            Dim msg As MsgBoxResult = MsgBox("Salvati datele inainte de inchiderea aplicatiei?", MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, "Salvare la iesire")
            If msg = MsgBoxResult.Yes Then
                ' The second SaveData argument is True only when the title still equals
                ' strFrmText, the title stored at load.
                If Me.Text = strFrmText Then
                    SaveData(_cgfile.Land.Item(0).CADGENNO.ToString & ".CGXML", True)
                Else
                    SaveData(_cgfile.Land.Item(0).CADGENNO.ToString & ".CGXML", False)
                End If
                ' If DialogResult is Abort after saving, closing is cancelled and the form stays
                ' open. Answering No falls through and lets the form close without saving.
                If Me.DialogResult = Windows.Forms.DialogResult.Abort Then e.Cancel = True
            ElseIf (msg = MsgBoxResult.Cancel) Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub frmMain_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles Me.Invalidated

    End Sub

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 and Ctrl+H both open the same help topic. Each If below is checked on its own, and
        ' the Control flag separates the add shortcut from the edit shortcut on the same key.
        If e.KeyCode = Keys.F1 Or (e.Control And e.KeyCode = Keys.H) Then
            Help.ShowHelp(Me, "Help\Generare CG.chm", HelpNavigator.TopicId, 1)
        End If
        ' F2 calls EditLand without any check. Every shortcut after it needs
        ' btEditAddressLand.Enabled.
        If e.KeyCode = Keys.F2 And Not e.Control Then EditLand()
        If e.KeyCode = Keys.F3 And Not e.Control And btEditAddressLand.Enabled Then EditAddress()
        ' Each shortcut selects the tab that owns the action, then calls that button's click
        ' handler with Me as sender.
        If e.KeyCode = Keys.F7 And Not e.Control And btEditAddressLand.Enabled Then
            tabOptions.SelectedTab = pgIndUnit
            btEditCommonParts_Click(Me, New System.EventArgs())
        End If
        If e.KeyCode = Keys.F4 And Not e.Control And btEditAddressLand.Enabled Then
            tabOptions.SelectedTab = pgTextual
            btAddParcel_Click(Me, New System.EventArgs())
        End If
        ' With Ctrl held, F4, F5, F6 and F8 edit instead of add.
        If e.KeyCode = Keys.F4 And e.Control And btEditAddressLand.Enabled Then
            tabOptions.SelectedTab = pgTextual
            btEditParcel_Click(Me, New System.EventArgs())
        End If
        If e.KeyCode = Keys.F5 And Not e.Control And btEditAddressLand.Enabled Then
            tabOptions.SelectedTab = pgTextual
            btAddBuilding_Click(Me, New System.EventArgs())
        End If
        If e.KeyCode = Keys.F5 And e.Control And btEditAddressLand.Enabled Then
            tabOptions.SelectedTab = pgTextual
            btEditBuilding_Click(Me, New System.EventArgs())
        End If
        If e.KeyCode = Keys.F6 And Not e.Control And btEditAddressLand.Enabled Then
            tabOptions.SelectedTab = pgIndUnit
            btAddIndUnit_Click(Me, New System.EventArgs())
        End If
        If e.KeyCode = Keys.F6 And e.Control And btEditAddressLand.Enabled Then
            tabOptions.SelectedTab = pgIndUnit
            btEditIndUnit_Click(Me, New System.EventArgs())
        End If
        If e.KeyCode = Keys.F8 And Not e.Control And btEditAddressLand.Enabled Then
            tabOptions.SelectedTab = pgRegistration
            btAddRegistration_Click(Me, New System.EventArgs())
        End If
        If e.KeyCode = Keys.F8 And e.Control And btEditAddressLand.Enabled Then
            tabOptions.SelectedTab = pgRegistration
            btEditRegistration_Click(Me, New System.EventArgs())
        End If
        ' Ctrl+9 and Ctrl+0 step through the tabs and wrap at the ends. With four pages, Ctrl+9 on
        ' index 0 goes to 3, and Ctrl+0 on index 3 goes to 0.
        If e.Control And e.KeyCode = Keys.D9 And btEditAddressLand.Enabled Then
            If tabOptions.SelectedIndex > 0 Then
                tabOptions.SelectedIndex -= 1
            Else
                tabOptions.SelectedIndex = tabOptions.TabPages.Count - 1
            End If
        End If
        If e.Control And e.KeyCode = Keys.D0 And btEditAddressLand.Enabled Then
            If tabOptions.SelectedIndex < (tabOptions.TabPages.Count - 1) Then
                tabOptions.SelectedIndex += 1
            Else
                tabOptions.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetSettings must run first because intFisierCounter is read from _setari right after it.
        GetSettings()
        intFisierCounter = _setari.NumarLucrare

        ReadNomenclator()
        ReadOnlyGrid(True)

        PopulateDictionaries()
        m_frmMain = Me

        ' The "{1}" placeholder in the designer title is replaced by the product version.
        ' FormClosing compares the title against the result stored in strFrmText.
        Me.Text = Replace(Me.Text, "{1}", Application.ProductVersion)
        strFrmText = Me.Text
        ' The first command-line argument is treated as a file path; map filter and selection
        ' tools are reset after opening. Without an argument, a new file is started and the tabs
        ' stay disabled.
        If My.Application.CommandLineArgs.Count > 0 Then
            OpenFile(My.Application.CommandLineArgs(0).ToString)
            VIEWMAP.Filtered = False
            tlbCleanFilter.Enabled = False
            tlbCleanSelection.Enabled = False
            RefreshAll()
        Else
            NewFile()
            tabOptions.Enabled = False
        End If
        ' Brings the map's button mode in line with the toolbar button's checked state.
        If btMapSelect.Checked Then VIEWMAP.ButtonIndex = MapControl.ButtonsType.Selection

    End Sub

    Private Sub btViewTextual_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btViewTextual.CheckStateChanged
        If btViewTextual.Checked Then
            SplitContainer1.Panel1Collapsed = False
        Else
            SplitContainer1.Panel1Collapsed = True
        End If
    End Sub

    Private Sub SplitContainer1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ' The form's Invalidated handler is empty, so this call only triggers a repaint.
        Me.Invalidate()
    End Sub

    Private Sub cmdEditAddressLand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEditAddressLand.Click
        EditAddress()
    End Sub

    Private Sub EditAddress()
        Dim cmForm As New frmAdresa
        ' Select(...)(0) throws if no land row matches currentlandid. An existing address is
        ' passed to the dialog for editing; otherwise the dialog gets Nothing and its result is
        ' added as a new Address row.
        If Not DirectCast(_cgfile.Land.Select("LANDID=" & currentlandid)(0), CGXML.LandRow).IsADDRESSIDNull Then
            cmForm._currentaddress = DirectCast(_cgfile.Address.Select("ADDRESSID = " & DirectCast(_cgfile.Land.Select("LANDID=" & currentlandid)(0), CGXML.LandRow).ADDRESSID.ToString)(0), CGXML.AddressRow)
            cmForm.ShowDialog(Me)
            If cmForm.DialogResult = DialogResult.OK Then
                DirectCast(_cgfile.Land.Select("LANDID=" & currentlandid)(0), CGXML.LandRow).ADDRESSID = cmForm._currentaddress.ADDRESSID
                txtAddressLand.Text = ShowAddress(DirectCast(_cgfile.Address.Select("ADDRESSID=" & DirectCast(_cgfile.Land.Select("LANDID=" & currentlandid)(0), CGXML.LandRow).ADDRESSID)(0), CGXML.AddressRow))
                populeazaAdresaCladiri(DirectCast(_cgfile.Land.Select("LANDID=" & currentlandid)(0), CGXML.LandRow).ADDRESSID)

                ' The menu item is enabled only when the Admin row for the address's SIRSUP has
                ' COUNTYID "403". Select(...)(0) needs such a row to exist.
                If _nomenclator.Tables("Admin").Select("SIRUTA=" & cmForm._currentaddress.SIRSUP)(0).Item("COUNTYID") = "403" Then
                    Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Enabled = True
                Else
                    Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Enabled = False
                End If
            End If

        Else
            cmForm._currentaddress = Nothing
            cmForm.ShowDialog(Me)
            If cmForm.DialogResult = DialogResult.OK Then
                _cgfile.Address.AddAddressRow(cmForm._currentaddress)
                DirectCast(_cgfile.Land.Select("LANDID=" & currentlandid)(0), CGXML.LandRow).ADDRESSID = cmForm._currentaddress.ADDRESSID
                txtAddressLand.Text = ShowAddress(DirectCast(_cgfile.Address.Select("ADDRESSID=" & DirectCast(_cgfile.Land.Select("LANDID=" & currentlandid)(0), CGXML.LandRow).ADDRESSID)(0), CGXML.AddressRow))
                populeazaAdresaCladiri(DirectCast(_cgfile.Land.Select("LANDID=" & currentlandid)(0), CGXML.LandRow).ADDRESSID)
                If _nomenclator.Tables("Admin").Select("SIRUTA=" & cmForm._currentaddress.SIRSUP)(0).Item("COUNTYID") = "403" Then
                    Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Enabled = True
                Else
                    Stereo30BucurestiStereo1970RomaniaToolStripMenuItem.Enabled = False
                End If
            End If
        End If
        ' The dialog is disposed and the file revalidated on every path, even when the dialog was
        ' cancelled.
        cmForm.Dispose()
        Validatefile()

    End Sub

    ''' <summary>
    ''' Gives every building of the current land that has no address its own copy of address
    ''' idAdresa. Buildings that already have an address are left unchanged.
    ''' </summary>
    Private Sub populeazaAdresaCladiri(ByVal idAdresa As Integer)

        For Each rbd As CGXML.BuildingRow In _cgfile.Building.Select("LANDID=" & currentlandid)
            If rbd.IsADDRESSIDNull Then
                Dim cpRow As DataRow = _cgfile.Address.NewAddressRow
                ' The ID that NewAddressRow gave the fresh row is saved before the ItemArray copy
                ' overwrites it. For example, if idAdresa is 5 and the new row got 12, the copy
                ' sets ADDRESSID to 5, the restore sets it back to 12, and the building then
                ' points to 12.
                Dim auxID As Integer = cpRow.Item("ADDRESSID")
                cpRow.ItemArray = _cgfile.Address.Select("ADDRESSID=" & idAdresa)(0).ItemArray
                cpRow.Item("ADDRESSID") = auxID
                _cgfile.Address.AddAddressRow(DirectCast(cpRow, CGXML.AddressRow))
                rbd.Item("ADDRESSID") = auxID
            End If
        Next

    End Sub

End Class
