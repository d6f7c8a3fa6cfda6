''' <summary>
''' Corrects the name fields of person records in every CGXML file of a chosen folder, overwriting
''' each file in place. btnSelect fills txtSource with a folder, and btnStart checks that it exists
''' and asks for confirmation before calling StartCorectie. StartCorectie loads each file into a
''' CGXML dataset, edits its Person rows and writes it back. A failure on one file is reported and
''' the loop moves on to the next.
''' </summary>
Public Class frmCorectiePJ

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim fldBrowse As New FolderBrowserDialog
        If fldBrowse.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            txtSource.Text = fldBrowse.SelectedPath
        End If
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If txtSource.Text = "" Then
            MsgBox("Selectati locatia unde se afla fisiere CGXML pentru corectie, apoi incercati din nou!", MsgBoxStyle.Information, "Export fise interviu")
            Exit Sub
        End If
        If Not System.IO.Directory.Exists(txtSource.Text) Then
            MsgBox("Calea pentru export este gresita!", MsgBoxStyle.Information, "Export fise interviu")
            Exit Sub
        End If
        Dim res As MsgBoxResult
        If rbPJ.Checked Then
            res = MsgBox("Sunteti sigur ca doriti sa corectati numai persoanele juridice?", MsgBoxStyle.YesNo)
        Else
            res = MsgBox("Sunteti sigur ca doriti sa inversati numele cu prenumele atat pentru persoane fizice cat si cele juridice?", MsgBoxStyle.YesNo)
        End If
        If res = MsgBoxResult.Yes Then
            ' rbPfPj.Checked becomes _all, which turns on the first/last name swap for every row.
            ' Otherwise only the legal-entity fix runs.
            StartCorectie(rbPfPj.Checked)
        End If
    End Sub

    Private Sub StartCorectie(ByVal _all As Boolean)
        Dim FW() As String = System.IO.Directory.GetFiles(txtSource.Text & "\", "*.CGXML")
        If FW.Length = 0 Then
            MsgBox("Nu exista nici un fisier CGXML in folder-ul selectat")
            Exit Sub
        End If
        Dim hasErrors As Boolean = False
        For Each fwFile As String In FW
            Try
                Dim xmlDS As New CGXML
                ' With constraints turned off, files that break the dataset's schema rules can
                ' still be loaded.
                xmlDS.EnforceConstraints = False
                xmlDS.ReadXml(fwFile)

                For Each dr As CGXML.PersonRow In xmlDS.Person
                    If _all Then
                        Dim strAux As String = dr.FIRSTNAME
                        dr.FIRSTNAME = dr.LASTNAME
                        dr.LASTNAME = strAux
                    End If
                    ' A non-physical person with a blank last name gets FIRSTNAME moved into
                    ' LASTNAME. For example, "X SRL" and "  " become "" and "X SRL". This runs
                    ' after the swap, so it sees the swapped values.
                    If Not (dr.ISPHYSICAL) And dr.LASTNAME.ToUpper.Trim = "" Then
                        dr.LASTNAME = dr.FIRSTNAME
                        dr.FIRSTNAME = ""
                    End If
                Next
                ' The original file is overwritten, and no copy is kept.
                xmlDS.WriteXml(fwFile)
            Catch ex As Exception
                ' This only changes the final message; the remaining files are still processed.
                hasErrors = True
                MsgBox("Eroare la fisierul " & fwFile & vbCrLf & ex.Message)
            End Try
        Next
        If hasErrors Then
            MsgBox("Corectiile s-au realizat, dar unele fisiere nu au putut fi procesate")
        Else
            MsgBox("Corectiile s-au realizat cu succes")
        End If
    End Sub

End Class
