Imports System.Reflection

''' <summary>
''' The main window opening a file into its lists and saving it.
''' </summary>
Public Class MainWindowTests

    ''' <summary>Opens a file as Fisier > Deschide fisier does.</summary>
    Private Shared Function Open(ByVal name As String) As frmMain
        ' Setup prepares the settings, the nomenclator and the shared window. The private OpenFile
        ' is then invoked by reflection with the test file's full path.
        Dim main As frmMain = DialogTests.Setup()
        GetType(frmMain).GetMethod("OpenFile", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, New Object() {CgxmlFileTests.TestFile(name)})
        Return main
    End Function

    <Fact>
    Public Sub OpensAFileIntoItsLists()
        Dim main As frmMain = Open("Imobil1.CGXML")
        ' The expected values trace the sample: land 1001 with one 500 parcel, building C1 with
        ' two units and ACOPERIS, and two registrations.
        Assert.Equal("1001", main.txtCADGENNO.Text)
        Assert.Contains("strada Memorandumului, nr. 12", main.txtAddressLand.Text)
        Assert.True(main.btEditAddressLand.Enabled)
        ' The entity list has one line for the land and one for its building.
        Assert.Equal(New String() {"TEREN 1001", "C1 CL"}, main.lstEntities.Items.Cast(Of String).ToArray)
        Assert.Equal(1, main.dgParcels.Rows.Count)
        Assert.Equal("500", main.txtTotalParcelsArea.Text)
        Assert.Equal("C1", main.dgBuildings.Rows(0).Cells(0).Value)
        Assert.Equal(2, main.dgIndividualUnit.Rows.Count)
        Assert.Equal("Acoperis", main.txtCommonParts.Text)
        Assert.Equal(2, main.lstRegistration.Items.Count)
        Assert.Equal("grpLBPART2", main.lstRegistration.Items(0).Group.Name)
        Assert.Contains("Popescu Ion", main.lstRegistration.Items(0).SubItems(4).Text)
        ' The sketch draws two elements, the land and the building.
        Assert.Equal(2, main.VIEWMAP.Elements.Count)
        Assert.False(main.tlbchkTopology.Enabled)
        Assert.Equal("Fisierul este valid.", main.lblInfoStatus.Text)

        ' A file cut short is refused with a message, not an exception.
        Dim trunchiat As String = Path.Combine(Path.GetTempPath(), "trunchiat.CGXML")
        File.WriteAllText(trunchiat, "<CGXML><Land><LANDID>1</LANDID>")
        Try
            ' If OpenFile threw, Invoke would raise TargetInvocationException and fail the test.
            ' Instead a single box titled "Validare schema CG" is expected.
            Assert.Equal({"Validare schema CG"}, ReportTests.ClosingMessageBoxes(Sub() GetType(frmMain).GetMethod("OpenFile", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, New Object() {trunchiat})))
        Finally
            ' The temporary file is removed even when an assert fails.
            File.Delete(trunchiat)
        End Try
    End Sub

    ''' <summary>
    ''' A file that passes the checks is written and reads back equal; one that does not is not
    ''' written, its list is shown and DialogResult is Abort, which keeps the window open.
    ''' </summary>
    <Fact>
    Public Sub SaveDataWritesOnlyAValidFile()
        Dim main As frmMain = Open("Imobil1.CGXML")
        Dim fisier As String = Path.Combine(Path.GetTempPath(), "1001.CGXML")
        Try
            ' The target path is set first. SaveData must leave it unchanged and clear
            ' booFisierNou.
            main.strFisierDeschis = fisier
            main.SaveData("1001.CGXML", False)
            Assert.Equal(fisier, main.strFisierDeschis)
            Assert.False(main.booFisierNou)
            Dim original As CGXML = CgxmlFileTests.ReadFile("Imobil1.CGXML")
            Dim salvat As New CGXML
            salvat.ReadXml(fisier)
            ' Every table is compared row by row on ItemArray, so a lost, changed or reordered
            ' value fails the test.
            For Each t As DataTable In original.Tables
                Assert.Equal(t.Rows.Count, salvat.Tables(t.TableName).Rows.Count)
                For i As Integer = 0 To t.Rows.Count - 1
                    Assert.Equal(t.Rows(i).ItemArray, salvat.Tables(t.TableName).Rows(i).ItemArray)
                Next
            Next
            ' The file is deleted so that the File.Exists check below shows the second save wrote
            ' nothing.
            File.Delete(fisier)

            ' Removing the land's address makes the file fail the checks.
            _cgfile.Land(0).SetADDRESSIDNull()
            Dim lista As Integer = -1
            ' frmSalvare opens modally inside SaveData. The handler reads the first error group
            ' and closes the form so SaveData can return. lista starts at -1, so the assert fails
            ' if the form never appears.
            DialogTests.WhenShown(Of frmSalvare)(Sub(f)
                                                     lista = f.lstErrors.Groups(0).Items.Count
                                                     f.Close()
                                                 End Sub)
            main.SaveData("1001.CGXML", False)
            Assert.True(lista > 0)
            Assert.Equal(DialogResult.Abort, main.DialogResult)
            Assert.False(File.Exists(fisier))
        Finally
            ' File.Delete does not throw when the file is missing, so this cleanup holds on every
            ' path.
            File.Delete(fisier)
        End Try
    End Sub

    ''' <summary>
    ''' A building's points are listed as 1..n, two lines pasted before the second point
    ''' (Inserare set coordonate) are numbered in place, and Salveaza stores the six points.
    ''' </summary>
    <Fact>
    Public Sub PastedPointsAreNumberedAndSaved()
        Dim main As frmMain = Open("Imobil1.CGXML")
        ' dgCoords is not public and is read by reflection.
        Dim grila As DataGridView = CType(GetType(frmMain).GetProperty("dgCoords", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main), DataGridView)
        ' Index 1 is the building entry, "C1 CL".
        main.lstEntities.SelectedIndex = 1
        ' The grid's new-row placeholder is skipped.
        Assert.Equal({"1", "2", "3", "4"}, grila.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray)
        main.EditeazaCoordonateToolStripMenuItem.PerformClick()
        ' Two lines, each holding X and Y separated by a tab.
        Clipboard.SetText("585006" & vbTab & "392006" & vbCrLf & "585007" & vbTab & "392007" & vbCrLf)
        ' Column 1, row 1 is the building's second point, which the pasted lines go before.
        grila.CurrentCell = grila(1, 1)
        main.mnuInserareCoord.PerformClick()
        ' In editing mode this button saves; once it has saved, its text is back to "Sterge".
        main.btDelEntity.PerformClick()
        Assert.Equal("Sterge", main.btDelEntity.Text)
        Dim puncte As DataRow() = _cgfile.Points.Select("BUILDINGID=1", "POINTID")
        Assert.Equal({"1", "2", "3", "4", "5", "6"}, puncte.Select(Function(p) CStr(p("NO"))).ToArray)
        ' The pasted 585006 and 585007 sit at positions 2 and 3, and the old points 2 to 4 shift
        ' to 4 to 6.
        Assert.Equal({585005.0, 585006, 585007, 585015, 585015, 585005}, puncte.Select(Function(p) CDbl(p("X"))).ToArray)
        Assert.Equal({392005.0, 392006, 392007, 392005, 392015, 392015}, puncte.Select(Function(p) CDbl(p("Y"))).ToArray)
    End Sub
End Class
