''' <summary>
''' Dialog for entering or editing one individual unit (IU row) of a building held in
''' modMain._cgfile. Callers set currentBuildingID and, when editing, currentIndunit before showing
''' it. Load fills the quota-type combo, then either creates a new IU row or copies the existing row
''' into the controls, and previews the unit's identifier and CADGENNO. The OK button runs
''' SaveIndUnit, which validates every field, writes the values into currentIndunit and closes with
''' DialogResult.OK only on success. Each KeyDown handler sets booInputIncorect for an unwanted key,
''' and the KeyPress handler that follows on the same control swallows the character and clears the
''' flag.
''' </summary>
Public Class frmApartament
    'Campurile ingrosate sunt obligatorii
    Dim booInputIncorect As Boolean = False
    ''' <summary>
    ''' The row being entered or edited. Nothing at Load means a new unit, and Load then creates a
    ''' fresh row with NewIURow. Otherwise its fields are copied into the controls.
    ''' </summary>
    Public currentIndunit As CGXML.IURow
    ''' <summary>
    ''' Must be set before Load. It goes into every "BUILDINGID=" filter and into
    ''' Building.FindByBUILDINGID when the CADGENNO is built.
    ''' </summary>
    Public currentBuildingID As Integer
    Private intAdresaCladire As Integer = 0
    ''' <summary>
    ''' Set to True in Load when an existing row was passed in. It changes the duplicate filter and
    ''' stops a new identifier being assigned.
    ''' </summary>
    Dim booEditare As Boolean = False
#Region "FUNCTII"
    ''' <summary>
    ''' Returns True only when every check passes and the row has been filled. Each failed check
    ''' shows its own message and clears booErrors, but the later checks still run, so one click can
    ''' raise several messages. The new/edit mode is read from booEditare. An exception goes to the
    ''' Catch and the function returns the Boolean default, False.
    ''' </summary>
    Private Function SaveIndUnit(ByVal editing As Boolean) As Boolean
        Dim booErrors As Boolean = True
        Try
            My.Application.ChangeCulture("en-US")
            Dim expresie As String = "BUILDINGID"
            Dim rIndUnit As CGXML.IURow
            Dim rIU As CGXML.IURow

            ' In edit mode the row being edited is excluded, so it is not counted as its own
            ' duplicate. For building 7 and unit 12 the filter becomes "BUILDINGID=7 AND NOT
            ' IUID=12".
            If booEditare = True Then
                expresie = expresie & "=" & currentBuildingID & " AND NOT IUID=" & currentIndunit.IUID
            Else
                expresie = expresie & "=" & currentBuildingID
            End If
            ' A duplicate has the same ENTRY and APNO after trimming and upper-casing. For
            ' example, a stored "a" / "3 " matches a typed "A" / "3". The first match is enough,
            ' so the loop stops there.
            For Each rIndUnit In modMain._cgfile.IU.Select(expresie)
                If Trim(UCase(rIndUnit.ENTRY)) = Trim(UCase(Me.txtEntry.Text)) And _
                    Trim(UCase(rIndUnit.APNO)) = Trim(UCase(Me.txtApNo.Text)) Then
                    MsgBox("Ati mai introdus o unitate individuala cu aceleasi caracteristici pentru constructia selectata", MsgBoxStyle.Information, "Input incoret")
                    booErrors = False
                    Exit For
                End If
            Next rIndUnit
            'verificarea daca secttionul unitatii individuale este acelasi cu cel al altor u.i pentru constructia selectata
            For Each rIU In modMain._cgfile.IU.Select(expresie)
                ' Every unit of a building must share one section; the unit being edited is left
                ' out, as in the duplicate check. Rows with a null or blank section take the typed
                ' one, and a blank typed section skips the check. These writes go into the sibling
                ' rows right away, before the remaining checks run.
                If Not rIU.IsSECTIONNull And Not Trim(Me.txtSection.Text) = "" Then
                    If Not Trim(rIU.SECTION) = "" And Not Trim(UCase(rIU.SECTION)) = Trim(UCase(Me.txtSection.Text)) Then
                        MsgBox("Unitatile individuale pentru o constructie trebuie sa aiba acelasi tronson", MsgBoxStyle.Information, "Input incorect")
                        booErrors = False
                        Exit For
                    ElseIf Trim(rIU.SECTION) = "" Then
                        rIU.SECTION = Trim(Me.txtSection.Text)
                    End If
                ElseIf rIU.IsSECTIONNull And Not Trim(Me.txtSection.Text) = "" Then
                    rIU.SECTION = Trim(Me.txtSection.Text)
                End If
            Next rIU
            ' Measured area may be empty. Only text that is present but not numeric fails here.
            If Not Trim(Me.txtSupMasurataSol.Text) = "" And Not IsNumeric(Me.txtSupMasurataSol.Text) Then
                MsgBox("Valoarea introdusa pentru suprafata construita nu este numerica", MsgBoxStyle.Critical, "Eroare")
                booErrors = False
            End If
            ' An empty room count passes this step but is rejected by the required-field check
            ' further down. A numeric value must fall in 1..200 after CInt, so "0" and "201" both
            ' fail.
            If Not Trim(Me.txtRoomNo.Text) = "" AndAlso Not IsNumeric(Me.txtRoomNo.Text) Then
                MsgBox("Valoarea introdusa pentru numar camere nu este numerica", MsgBoxStyle.Critical, "Eroare")
                booErrors = False
            ElseIf IsNumeric(Me.txtRoomNo.Text) Then
                If CInt(Me.txtRoomNo.Text) <= 0% Or _
                     CInt(Me.txtRoomNo.Text) > 200% Then
                    MsgBox("Numarul camerelor nu poate fi 0 sau mai mare ca 200.", MsgBoxStyle.Critical, "Eroare")
                    booErrors = False
                End If
            End If
            ' The Else branch also runs for empty text. LastIndexOf then returns -1 and the
            ' decimal test passes, and emptiness is reported by the required-field check below.
            If Not Trim(Me.txtSupUtila.Text) = "" And Not IsNumeric(Me.txtSupUtila.Text) Then
                MsgBox("Valoarea introdusa pentru suprafata utila nu este numerica", MsgBoxStyle.Critical, "Eroare")
                booErrors = False
            Else
                'Verific daca valoarea suprafetei utile mai are mai mult de 2 zecimale
                Dim strValoare As String
                strValoare = Me.txtSupUtila.Text
                Dim lngKeyPressEvent As Integer

                ' Decimals are the characters after the last ".". For "12.345" that is 6 - 2 - 1 =
                ' 3, which is more than 2, so it is rejected. "12.34" gives 2 and "12" gives -1,
                ' and both pass.
                lngKeyPressEvent = strValoare.LastIndexOf(".")
                If lngKeyPressEvent = -1 OrElse strValoare.Length - lngKeyPressEvent - 1 <= 2 Then
                Else
                    MsgBox("Numarul maxim de zecimale permise pentru suprafata utila este 2.", MsgBoxStyle.Critical, "Eroare")
                    booErrors = False
                End If
            End If
            'tratam cazurile in care avem erori in input
            If Trim(Me.txtApNo.Text) = "" Then
                MsgBox("Nu ati introdus numar apartament", MsgBoxStyle.Critical, "Eroare")
                booErrors = False
            End If
            If Trim(Me.txtSupUtila.Text) = "" Then
                MsgBox("Nu ati introdus suprafata utila pentru unitatea individuala", MsgBoxStyle.Critical, "Eroare")
                booErrors = False
            End If
            If Trim(Me.txtRoomNo.Text) = "" Then
                MsgBox("Nu ati introdus numarul de camere pentru unitatea individuala", MsgBoxStyle.Critical, "Eroare")
                booErrors = False
            End If
            If Not Me.txtSupMasurataSol.Text = "" And Not Me.txtSupUtila.Text = "" Then
                If Convert.ToDouble(Me.txtSupUtila.Text) >= Convert.ToDouble(Me.txtSupMasurataSol.Text) Then
                    Dim optiune As MsgBoxResult
                    optiune = MsgBox("Suprafata utila este mai mare sau egala cu suprafata construita." & vbCrLf & "Modificati ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eroare")
                    ' Yes means the user wants to correct the areas, so the save is blocked. No
                    ' accepts a useful area at or above the measured area and saving continues.
                    If optiune = MsgBoxResult.Yes Then
                        booErrors = False
                    Else
                    End If

                End If
            End If
            ' Once a quota type is chosen, at least one of the two quota texts must be filled, or
            ' the type must be cleared with Delete on the combo.
            If Me.cboCotaPartiComune.SelectedIndex > -1 AndAlso Me.txtCotaTerenIndiviza.Text.Trim.Length = 0 AndAlso Me.txtCotaPartiComune.Text.Trim.Length = 0 Then
                MsgBox("Completati cel putin o cota indiviza/parti comune sau stergeti tipul de cota selectat.", MsgBoxStyle.Critical, "Eroare")
                booErrors = False
            End If
            'Verif. text cota teren indiviza
            If Me.txtCotaTerenIndiviza.Text.Trim.Length <> 0 Then
                ' Splitting on "/" gives 1 piece when there is no slash and 3 or more when there
                ' are several. For example, "1/2/3" gives 3 pieces. Only exactly 2 numeric pieces
                ' reach the Else branch.
                If Me.txtCotaTerenIndiviza.Text.Split(CType("/", Char)).Length = 1 Then
                    MsgBox("Cota de teren indiviza trebuie sa contina cel putin un caracter '/'.", MsgBoxStyle.Critical, Me.Text)
                    booErrors = False
                ElseIf Me.txtCotaTerenIndiviza.Text.Split(CType("/", Char)).Length > 2 Then
                    MsgBox("Cota de teren indiviza trebuie sa contina un singur caracter '/'.", MsgBoxStyle.Critical, Me.Text)
                    booErrors = False
                ElseIf Not IsNumeric(Me.txtCotaTerenIndiviza.Text.Split(CType("/", Char))(0)) Then
                    MsgBox("Numaratorul nu este o valoare numerica.", MsgBoxStyle.Critical, Me.Text)
                    booErrors = False
                ElseIf Not IsNumeric(Me.txtCotaTerenIndiviza.Text.Split(CType("/", Char))(1)) Then
                    MsgBox("Numitorul nu este o valoare numerica.", MsgBoxStyle.Critical, Me.Text)
                    booErrors = False
                Else 'valoarea cotei terenului indiviza este numerica	
                    Dim strSortedStringArray() As String
                    strSortedStringArray = Me.txtCotaTerenIndiviza.Text.Split(CType("/", Char))
                    ' CInt rounds, so a difference from CDbl means that part has a fractional
                    ' value. For example, "0.5/10" gives 0.5 - 0. A text such as "2.0/4" has no
                    ' fractional value, so it is left unchanged.
                    If CDbl(strSortedStringArray(0)) - CInt(strSortedStringArray(0)) <> 0.0 Or CDbl(strSortedStringArray(1)) - CInt(strSortedStringArray(1)) <> 0.0 Then
                        'convertire numar in adevarata valoare intreaga
                        'verific daca numaratorul contine separatorul zecimal
                        Dim intNumar1 As Integer = 0
                        ' InStr is 1-based, so length minus the position of "." counts the digits
                        ' after it. For "0.25" that is 4 - 2 = 2.
                        If InStr(strSortedStringArray(0), ".") > 0 Then
                            intNumar1 = strSortedStringArray(0).Length - InStr(strSortedStringArray(0), ".")
                        End If
                        'verific daca numitorul contine separatorul zecimal
                        Dim intNumar2 As Integer = 0
                        If InStr(strSortedStringArray(1), ".") > 0 Then
                            intNumar2 = strSortedStringArray(1).Length - InStr(strSortedStringArray(1), ".")
                        End If
                        If intNumar1 > 0 Or intNumar2 > 0 Then
                            ' Both parts are multiplied by 10 to the larger decimal count, so the
                            ' ratio stays the same and both become whole numbers. For example,
                            ' "0.25/1.5" has counts 2 and 1 and becomes 25/150. The message shows
                            ' the corrected form and the text box is then overwritten with it.
                            MsgBox("Cota de teren indiviza introdusa de dvs a fost corectata sub forma: " & CDbl(strSortedStringArray(0)) * 10 ^ Math.Max(intNumar1, intNumar2) & "/" & CDbl(strSortedStringArray(1)) * 10 ^ Math.Max(intNumar1, intNumar2), MsgBoxStyle.Information, Me.Text)
                            Me.txtCotaTerenIndiviza.Text = CStr(CDbl(strSortedStringArray(0)) * 10 ^ Math.Max(intNumar1, intNumar2)) & "/" & CStr(CDbl(strSortedStringArray(1)) * 10 ^ Math.Max(intNumar1, intNumar2))
                        End If
                    End If
                End If
            End If
            'Verif cota parti comune
            If Me.txtCotaPartiComune.Text.Trim.Length <> 0 Then
                If Me.txtCotaPartiComune.Text.Split(CType("/", Char)).Length = 1 Then
                    MsgBox("Cota parti comune trebuie sa contina cel putin un caracter '/'.", MsgBoxStyle.Critical, Me.Text)
                    booErrors = False
                ElseIf Me.txtCotaPartiComune.Text.Split(CType("/", Char)).Length > 2 Then
                    MsgBox("Cota parti comune trebuie sa contina un singur caracter '/'.", MsgBoxStyle.Critical, Me.Text)
                    booErrors = False
                ElseIf Not IsNumeric(Me.txtCotaPartiComune.Text.Split(CType("/", Char))(0)) Then
                    MsgBox("Numaratorul nu este o valoare numerica.", MsgBoxStyle.Critical, Me.Text)
                    booErrors = False
                ElseIf Not IsNumeric(Me.txtCotaPartiComune.Text.Split(CType("/", Char))(1)) Then
                    MsgBox("Numitorul nu este o valoare numerica.", MsgBoxStyle.Critical, Me.Text)
                    booErrors = False
                Else 'valoarea cotei parti comune este numerica	
                    Dim strSortedStringArray() As String
                    strSortedStringArray = Me.txtCotaPartiComune.Text.Split(CType("/", Char))
                    If CDbl(strSortedStringArray(0)) - CInt(strSortedStringArray(0)) <> 0.0 Or CDbl(strSortedStringArray(1)) - CInt(strSortedStringArray(1)) <> 0.0 Then
                        'convertire numar in adevarata valoare intreaga
                        'verific daca numaratorul contine separatorul zecimal
                        Dim intNumar1 As Integer = 0
                        If InStr(strSortedStringArray(0), ".") > 0 Then
                            intNumar1 = strSortedStringArray(0).Length - InStr(strSortedStringArray(0), ".")
                        End If
                        'verific daca numitorul contine separatorul zecimal
                        Dim intNumar2 As Integer = 0
                        If InStr(strSortedStringArray(1), ".") > 0 Then
                            intNumar2 = strSortedStringArray(1).Length - InStr(strSortedStringArray(1), ".")
                        End If
                        If intNumar1 > 0 Or intNumar2 > 0 Then
                            MsgBox("Cota parti comune introdusa de dvs a fost corectata sub forma: " & CDbl(strSortedStringArray(0)) * 10 ^ Math.Max(intNumar1, intNumar2) & "/" & CDbl(strSortedStringArray(1)) * 10 ^ Math.Max(intNumar1, intNumar2), MsgBoxStyle.Information, Me.Text)
                            Me.txtCotaPartiComune.Text = CStr(CDbl(strSortedStringArray(0)) * 10 ^ Math.Max(intNumar1, intNumar2)) & "/" & CStr(CDbl(strSortedStringArray(1)) * 10 ^ Math.Max(intNumar1, intNumar2))
                        End If
                    End If
                End If
            End If
            'verificarea campului mentiuni/detalii unitate individuala	
            If Trim(Me.txtNotes.Text) = "" Then
                MsgBox("Nu ati introdus mentiuni/detalii privind unitatea individuala.", MsgBoxStyle.Critical, "Eroare")
                booErrors = False
            End If

            ' Returns before currentIndunit is touched, so its fields stay unchanged when
            ' validation fails.
            If booErrors = False Then
                SaveIndUnit = False
                Exit Function
            End If
            'Sfarsit validare campuri

            With currentIndunit
                .BUILDINGID = currentBuildingID
                ' A new unit gets the highest IDENTIFIER in its building plus 1, computed again at
                ' save time rather than taken from the Load preview. For existing identifiers 1, 2
                ' and 5 the new one is 6. A building with no units starts at 1. In edit mode the
                ' identifier is kept.
                If booEditare = False Then
                    If modMain._cgfile.IU.Select("BUILDINGID=" & .BUILDINGID).Length > 0 Then
                        .IDENTIFIER = CLng(modMain._cgfile.IU.Compute("MAX(IDENTIFIER)", "BUILDINGID=" & .BUILDINGID) + 1)
                    Else
                        .IDENTIFIER = 1
                    End If
                End If

                ' The unit's CADGENNO is the building's CADGENNO followed by "-U" and the
                ' identifier. For example, building "1234" and identifier 6 give "1234-U6".
                .CADGENNO = modMain._cgfile.Building.FindByBUILDINGID(.BUILDINGID).CADGENNO.ToString & "-U" & .IDENTIFIER

                .PAPERCADNO = Trim(Me.txtPAPERCADNO.Text)
                .PAPERLBNO = Trim(Me.txtPAPERLBNO.Text)
                .TOPONO = Trim(Me.txtTopoNo.Text)
                .SECTION = Trim(Me.txtSection.Text)
                .ENTRY = Trim(Me.txtEntry.Text)
                .FLOOR = Trim(Me.txtFloor.Text)
                .APNO = Trim(Me.txtApNo.Text)
                ' Safe to narrow to Short here because the count has already been checked to lie
                ' in 1..200.
                .ROOMNO = CType(Trim(Me.txtRoomNo.Text), Short)

                ' An empty area is stored as a database null instead of zero.
                If Not Trim(Me.txtSupMasurataSol.Text) = "" Then
                    .MEASUREDAREA = CDbl(Me.txtSupMasurataSol.Text)
                Else
                    .SetMEASUREDAREANull()
                End If
                If Not Trim(Me.txtSupUtila.Text) = "" Then
                    .TOTALAREA = CDbl(Me.txtSupUtila.Text)
                Else
                    .SetTOTALAREANull()
                End If

                ' A quota is stored only when a type is selected and its own text is non-empty.
                ' Both quotas take the type from the same combo. getDivisionType turns display
                ' codes such as "FRACTIONAR" into "FRACTION_QUOTA", and values already in the
                ' *_QUOTA form pass through unchanged.
                If Me.cboCotaPartiComune.SelectedIndex > -1 AndAlso Not Trim(Me.txtCotaTerenIndiviza.Text) = "" Then
                    .LANDINDIVISIONAREA = Trim(Me.txtCotaTerenIndiviza.Text)
                    .LANDDIVISIONTYPE = CStr(getDivisionType(Me.cboCotaPartiComune.SelectedValue.ToString))
                Else
                    .SetLANDINDIVISIONAREANull()
                    .SetLANDDIVISIONTYPENull()
                End If
                If Me.cboCotaPartiComune.SelectedIndex > -1 AndAlso Not Trim(Me.txtCotaPartiComune.Text) = "" Then
                    .COMMONPARTSAREA = Trim(Me.txtCotaPartiComune.Text)
                    .COMMONPARTSTYPE = CStr(getDivisionType(Me.cboCotaPartiComune.SelectedValue.ToString))
                Else
                    .SetCOMMONPARTSAREANull()
                    .SetCOMMONPARTSTYPENull()
                End If
                .NOTES = Trim(Me.txtNotes.Text)

            End With

            ' booErrors is necessarily True here, because every failure path returned earlier.
            SaveIndUnit = booErrors

        Catch ex As Exception
            ' The error number is shown as the message box title.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)
            Err.Clear()
        End Try
    End Function
    ''' <summary>
    ''' Maps a stored *_QUOTA code to the combo's display code, and returns any other value
    ''' unchanged. PopulateControls uses it when the combo has no ValueMember. With no declared type
    ''' the result is an Object, so callers wrap it in CStr.
    ''' </summary>
    Private Function setDivisionType(ByVal valoarecbo As String)
        Select Case valoarecbo
            Case "ABSOLUTE_QUOTA"
                Return "MP"
            Case "PERCENTAGE_QUOTA"
                Return "PROCENTUAL"
            Case "FRACTION_QUOTA"
                Return "FRACTIONAR"
            Case Else
                Return valoarecbo
        End Select
    End Function
    ''' <summary>
    ''' Inverse of setDivisionType: maps a display code to the stored *_QUOTA code, and returns
    ''' unknown values unchanged.
    ''' </summary>
    Private Function getDivisionType(ByVal valoarecbo As String)
        Select Case valoarecbo
            Case "MP"
                Return "ABSOLUTE_QUOTA"
            Case "PROCENTUAL"
                Return "PERCENTAGE_QUOTA"
            Case "FRACTIONAR"
                Return "FRACTION_QUOTA"
            Case Else
                Return valoarecbo
        End Select
    End Function
    ''' <summary>
    ''' Accepts unshifted top-row and numpad digits, Delete, Backspace, period and comma. Any other
    ''' key sets the flag for the following KeyPress.
    ''' </summary>
    Private Sub txtLandIndivisionArea_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not (((e.KeyCode >= Keys.D0) And (Not e.Shift) And (e.KeyCode <= Keys.D9)) Or _
            ((e.KeyCode >= Keys.NumPad0) And (Not e.Shift) And (e.KeyCode <= Keys.NumPad9)) _
            Or (e.KeyCode = Keys.Delete) Or (e.KeyCode = Keys.Back) Or (e.KeyCode = Keys.OemPeriod) Or (e.KeyCode = Keys.Oemcomma)) Then
            booInputIncorect = True
        End If
    End Sub
    ''' <summary>
    ''' Swallows the character when the preceding KeyDown flagged it, then resets the flag for the
    ''' next key.
    ''' </summary>
    Private Sub txtLandIndivisionArea_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'Daca tasta apasata in proprietatea keydown este in afara intervalului de tastatura numerica
        If booInputIncorect = True Then
            e.Handled = True
            booInputIncorect = False
        End If
    End Sub
    ''' <summary>
    ''' Same key filter as the land-area handler, for the common-parts area.
    ''' </summary>
    Private Sub txtCommonPartsArea_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not (((e.KeyCode >= Keys.D0) And (Not e.Shift) And (e.KeyCode <= Keys.D9)) Or _
            ((e.KeyCode >= Keys.NumPad0) And (Not e.Shift) And (e.KeyCode <= Keys.NumPad9)) _
            Or (e.KeyCode = Keys.Delete) Or (e.KeyCode = Keys.Back) Or (e.KeyCode = Keys.OemPeriod) Or (e.KeyCode = Keys.Oemcomma)) Then
            booInputIncorect = True
        End If
    End Sub
    Private Sub txtCommonPartsArea_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'Daca tasta apasata in proprietatea keydown este in afara intervalului de tastatura numerica
        If booInputIncorect = True Then
            e.Handled = True
            booInputIncorect = False
        End If
    End Sub
    ''' <summary>
    ''' Copies each non-null field of currentIndunit into its control, and leaves controls untouched
    ''' for null fields. For the quota type, a combo bound with a ValueMember (the dictionary case)
    ''' is set by SelectedValue to the stored code. Otherwise its Text is set to the display code.
    ''' The land quota runs first, so when both quotas are present the common-parts type is the one
    ''' left in the combo.
    ''' </summary>
    Private Sub PopulateControls()
        Try
            ' Insert the individual unit information into the form
            With currentIndunit
                If Not .IsE2IDENTIFIERNull Then Me.txtE2IDENTIFIER.Text = .E2IDENTIFIER
                If Not .IsPAPERLBNONull Then Me.txtPAPERLBNO.Text = .PAPERLBNO
                If Not .IsPAPERCADNONull Then Me.txtPAPERCADNO.Text = .PAPERCADNO
                If Not .IsTOPONONull Then Me.txtTopoNo.Text = .TOPONO
                If Not .IsSECTIONNull Then Me.txtSection.Text = .SECTION.ToString
                If Not .IsENTRYNull Then Me.txtEntry.Text = .ENTRY.ToString
                If Not .IsFLOORNull Then Me.txtFloor.Text = .FLOOR.ToString
                If Not .IsAPNONull Then Me.txtApNo.Text = .APNO.ToString
                If Not .IsROOMNONull Then Me.txtRoomNo.Text = .ROOMNO.ToString
                If Not .IsLANDINDIVISIONAREANull Then
                    If Me.cboCotaPartiComune.ValueMember = "" Then
                        Me.cboCotaPartiComune.Text = CStr(setDivisionType(.LANDDIVISIONTYPE))
                    Else
                        Me.cboCotaPartiComune.SelectedValue = .LANDDIVISIONTYPE
                    End If
                    Me.txtCotaTerenIndiviza.Text = .LANDINDIVISIONAREA.ToString
                End If
                If Not .IsCOMMONPARTSAREANull Then
                    If Me.cboCotaPartiComune.ValueMember = "" Then
                        Me.cboCotaPartiComune.Text = CStr(setDivisionType(.COMMONPARTSTYPE))
                    Else
                        Me.cboCotaPartiComune.SelectedValue = .COMMONPARTSTYPE
                    End If
                    Me.txtCotaPartiComune.Text = .COMMONPARTSAREA.ToString
                End If
                ' With no quota stored, the type is cleared and both quota boxes are disabled,
                ' matching the state Load set up for a new unit.
                If .IsLANDINDIVISIONAREANull AndAlso .IsCOMMONPARTSAREANull Then
                    Me.cboCotaPartiComune.SelectedIndex = -1
                    Me.txtCotaPartiComune.Enabled = False
                    Me.txtCotaTerenIndiviza.Enabled = False
                End If
                If Not .IsMEASUREDAREANull Then Me.txtSupMasurataSol.Text = CStr(.MEASUREDAREA)
                ' "#####.00" always shows two decimals and no leading zero. 12.5 becomes "12.50"
                ' and 0.5 becomes ".50".
                If Not .IsTOTALAREANull Then Me.txtSupUtila.Text = Format(.TOTALAREA, "#####.00")
                If Not .IsNOTESNull Then Me.txtNotes.Text = .NOTES

            End With
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Number)
            Err.Clear()
        End Try
    End Sub

#End Region
    Private Sub frmApartament_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vwDictionary As DataTable
        ' Works on a copy, so the row filter does not affect the shared nomenclator table. The
        ' filter keeps only the fraction-quota entry of the quota-type dictionary.
        vwDictionary = modMain._nomenclator.Tables("Dictionary").Copy
        vwDictionary.DefaultView.RowFilter = "DICTIONARYCODE= 'QUOTA_TYPE' AND DICTIONARYITEMCODE='FRACTION_QUOTA'"

        Dim myToolTip As New ToolTip
        myToolTip.ToolTipTitle = Me.Text
        myToolTip.ToolTipIcon = ToolTipIcon.Info

        ' With a matching dictionary row the combo is bound by code and name. Otherwise it falls
        ' back to a one-item list with no ValueMember, and that leads PopulateControls to set Text
        ' instead of SelectedValue.
        If vwDictionary.DefaultView.Count <> 0 Then
            Me.cboCotaPartiComune.ValueMember = "DICTIONARYITEMCODE"
            Me.cboCotaPartiComune.DisplayMember = "DICTIONARYITEMNAME"
            Me.cboCotaPartiComune.DataSource = vwDictionary
            ' Binding selects the first item, so the selection is cleared and the boxes disabled
            ' explicitly. SelectedIndexChanged only ever enables them.
            Me.cboCotaPartiComune.SelectedIndex = -1
            Me.txtCotaPartiComune.Enabled = False
            Me.txtCotaTerenIndiviza.Enabled = False
        Else
            Dim lstValori As New List(Of NameValue)
            Dim lstRenamed As New List(Of NameValue)
            lstValori.Add(New NameValue("FRACTIONAR", "FRACTION_QUOTA"))
            lstRenamed.Add(New NameValue("FRACTIONAR", "FRACTION_QUOTA"))

            Me.cboCotaPartiComune.DataSource = lstRenamed
            Me.cboCotaPartiComune.SelectedIndex = -1
            Me.txtCotaPartiComune.Enabled = False
            Me.txtCotaTerenIndiviza.Enabled = False
        End If
        myToolTip.SetToolTip(Me.cboCotaPartiComune, "Apasati tasta DELETE pentru a sterge valoarea selectata.")

        'populate new individual unit form
        If currentIndunit Is Nothing Then
            currentIndunit = modMain._cgfile.IU.NewIURow()
        Else
            PopulateControls()
            booEditare = True

        End If
        ' Preview of the identifier a new unit will get, using the same rule SaveIndUnit applies
        ' again at save time. For example, existing identifiers 1, 2 and 5 give 6.
        If booEditare = False Then
            If modMain._cgfile.IU.Select("BUILDINGID=" & currentBuildingID).Length > 0 Then
                currentIndunit.IDENTIFIER = CLng(modMain._cgfile.IU.Compute("MAX(IDENTIFIER)", "BUILDINGID=" & currentBuildingID) + 1)
            Else
                currentIndunit.IDENTIFIER = 1
            End If
        End If
        ' Shows the CADGENNO in the same "building CADGENNO-U identifier" form that SaveIndUnit
        ' stores.
        Me.txtCadgenNo.Text = modMain._cgfile.Building.FindByBUILDINGID(currentBuildingID).CADGENNO.ToString & "-U" & currentIndunit.IDENTIFIER
    End Sub
    ''' <summary>
    ''' On a failed save the form stays open with the user's input. Only a successful save returns
    ''' DialogResult.OK.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If SaveIndUnit(booEditare) = False Then
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Keys.PrintScreen..Keys.D9 spans PrintScreen, Insert, Delete, Help and the digits 0-9. Any
    ''' key pressed with Shift is rejected, even inside that range.
    ''' </summary>
    Private Sub txtProvenientaNoua_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Not ((e.KeyCode >= Keys.PrintScreen And e.KeyCode <= Keys.D9) Or _
                (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9) _
                Or (e.KeyCode = Keys.Delete) Or (e.KeyCode = Keys.Back)) _
                Or e.Shift = True Then
            booInputIncorect = True
        End If

    End Sub
    Private Sub txtProvenientaNoua_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'Daca tasta apasata in proprietatea keydown este in afara intervalului de tastatura numerica
        If booInputIncorect = True Then
            e.Handled = True
            booInputIncorect = False
        End If
    End Sub
    ''' <summary>
    ''' The allowed set adds Decimal and OemPeriod but not "/". The "/" key therefore sets the flag
    ''' here, and the KeyPress handler clears it again when a slash is permitted.
    ''' </summary>
    Private Sub txtCotaPartiComune_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCotaPartiComune.KeyDown
        If Not ((e.KeyCode >= Keys.PrintScreen And e.KeyCode <= Keys.D9) Or _
                (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9) _
                Or (e.KeyCode = Keys.Delete) Or (e.KeyCode = Keys.Back) _
                Or (e.KeyCode = Keys.Decimal) Or (e.KeyCode = Keys.OemPeriod)) _
                Or e.Shift = True Then
            booInputIncorect = True
        End If
    End Sub
    Private Sub txtCotaPartiComune_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCotaPartiComune.KeyPress
        'Daca tasta apasata in proprietatea keydown este in afara intervalului de tastatura numerica
        If Not Me.cboCotaPartiComune.SelectedValue Is Nothing AndAlso e.KeyChar = "/" AndAlso InStr(Me.txtCotaPartiComune.Text, "/") = 0 And _
            (UCase(Me.cboCotaPartiComune.SelectedValue.ToString) = "FRACTIONAR" Or UCase(Me.cboCotaPartiComune.SelectedValue.ToString) = "FRACTION_QUOTA") Then
            booInputIncorect = False
        End If
        ' For the MP or PROCENTUAL types, a second decimal separator is refused. The check uses
        ' the combo's display Text rather than its SelectedValue.
        If (e.KeyChar = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator And InStr(Me.txtCotaPartiComune.Text, Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) <> 0 And _
        (UCase(Me.cboCotaPartiComune.Text) = "MP" Or UCase(Me.cboCotaPartiComune.Text) = "PROCENTUAL")) Then
            booInputIncorect = True
        End If
        ' For FRACTIONAR, each part may hold one separator. When the split gives UBound 2, as
        ' "1.5/2.5" does, a third separator is refused.
        If (e.KeyChar = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator And UBound(Split(Me.txtCotaPartiComune.Text, Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)) >= 2 _
        And UCase(Me.cboCotaPartiComune.Text) = "FRACTIONAR") = True Then
            booInputIncorect = True
        End If
        ' Also swallows "," or "." when it is not the current culture's separator. After
        ' SaveIndUnit has set en-US, "," is always blocked here.
        If booInputIncorect = True Or (e.KeyChar <> Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator And (e.KeyChar = "," Or e.KeyChar = ".")) Then
            e.Handled = True
            booInputIncorect = False
        End If
    End Sub
    ''' <summary>
    ''' Same key filter as the common-parts box, applied to the land quota.
    ''' </summary>
    Private Sub txtCotaTerenIndiviza_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCotaTerenIndiviza.KeyDown
        If Not ((e.KeyCode >= Keys.PrintScreen And e.KeyCode <= Keys.D9) Or _
                (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9) _
                Or (e.KeyCode = Keys.Delete) Or (e.KeyCode = Keys.Back) _
                Or (e.KeyCode = Keys.Decimal) Or (e.KeyCode = Keys.OemPeriod)) _
                Or e.Shift = True Then
            booInputIncorect = True
        End If
    End Sub
    ''' <summary>
    ''' Same slash, separator and culture rules as txtCotaPartiComune_KeyPress, applied to the land
    ''' quota text.
    ''' </summary>
    Private Sub txtCotaTerenIndiviza_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCotaTerenIndiviza.KeyPress

        'Daca tasta apasata in proprietatea keydown este in afara intervalului de tastatura numerica
        If Not Me.cboCotaPartiComune.SelectedValue Is Nothing AndAlso e.KeyChar = "/" AndAlso InStr(Me.txtCotaTerenIndiviza.Text, "/") = 0 And _
            (UCase(Me.cboCotaPartiComune.SelectedValue.ToString) = "FRACTIONAR" Or UCase(Me.cboCotaPartiComune.SelectedValue.ToString) = "FRACTION_QUOTA") Then
            booInputIncorect = False
        End If
        If (e.KeyChar = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator And InStr(Me.txtCotaTerenIndiviza.Text, Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) <> 0 And _
        (UCase(Me.cboCotaPartiComune.Text) = "MP" Or UCase(Me.cboCotaPartiComune.Text) = "PROCENTUAL")) Then
            booInputIncorect = True
        End If
        If e.KeyChar = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator And UBound(Split(Me.txtCotaTerenIndiviza.Text, Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)) >= 2 _
        And UCase(Me.cboCotaPartiComune.Text) = "FRACTIONAR" Then
            booInputIncorect = True
        End If
        If booInputIncorect = True Or (e.KeyChar <> Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator And (e.KeyChar = "," Or e.KeyChar = ".")) Then
            e.Handled = True
            booInputIncorect = False
        End If
    End Sub
    ''' <summary>
    ''' Unlike txtSupUtila, no period keys are accepted, so only whole numbers can be typed into the
    ''' measured area.
    ''' </summary>
    Private Sub txtSupMasurataSol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSupMasurataSol.KeyDown
        If Not ((e.KeyCode >= Keys.PrintScreen And e.KeyCode <= Keys.D9) Or _
                (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9) _
                Or (e.KeyCode = Keys.Delete) Or (e.KeyCode = Keys.Back)) _
                Or e.Shift = True Then
            booInputIncorect = True
        End If

    End Sub
    Private Sub txtSupMasurataSol_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSupMasurataSol.KeyPress
        'Daca tasta apasata in proprietatea keydown este in afara intervalului de tastatura numerica
        If booInputIncorect = True Then
            e.Handled = True
            booInputIncorect = False
        End If
    End Sub
    ''' <summary>
    ''' Accepts period keys so that a decimal useful area can be typed. SaveIndUnit then limits it
    ''' to two decimals.
    ''' </summary>
    Private Sub txtSupUtila_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSupUtila.KeyDown
        If Not ((e.KeyCode >= Keys.PrintScreen And e.KeyCode <= Keys.D9) Or _
               (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9) _
               Or (e.KeyCode = Keys.Delete) Or (e.KeyCode = Keys.Back) _
               Or (e.KeyCode = Keys.Decimal) Or (e.KeyCode = Keys.OemPeriod)) _
               Or e.Shift = True Then
            booInputIncorect = True
        End If
    End Sub
    Private Sub txtSupUtila_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSupUtila.KeyPress
        'Daca tasta apasata in proprietatea keydown este in afara intervalului de tastatura numerica
        If booInputIncorect = True Then
            e.Handled = True
            booInputIncorect = False
        End If
    End Sub
    ''' <summary>
    ''' Delete clears the quota type and both quota texts and disables the boxes. This is the way
    ''' back to the "no quota" state that SaveIndUnit accepts.
    ''' </summary>
    Private Sub cboCotaPartiComune_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCotaPartiComune.KeyDown
        If e.KeyCode = Keys.Delete Then
            Me.cboCotaPartiComune.SelectedIndex = -1
            Me.txtCotaPartiComune.Text = ""
            Me.txtCotaPartiComune.Enabled = False
            Me.txtCotaTerenIndiviza.Text = ""
            Me.txtCotaTerenIndiviza.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Repeats SaveIndUnit's land-quota checks and decimal-to-integer rewrite as soon as the box
    ''' loses focus. Here problems are only reported, and nothing blocks the user from moving on.
    ''' </summary>
    Private Sub txtCotaTerenIndiviza_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCotaTerenIndiviza.LostFocus
        'Verif. text cota teren indiviza	
        If Me.txtCotaTerenIndiviza.Text.Trim.Length <> 0 Then
            If Me.txtCotaTerenIndiviza.Text.Split(CType("/", Char)).Length = 1 Then
                MsgBox("Cota de teren indiviza trebuie sa contina cel putin un caracter '/'.", MsgBoxStyle.Critical, Me.Text)
            ElseIf Me.txtCotaTerenIndiviza.Text.Split(CType("/", Char)).Length > 2 Then
                MsgBox("Cota de teren indiviza trebuie sa contina un singur caracter '/'.", MsgBoxStyle.Critical, Me.Text)
            ElseIf Not IsNumeric(Me.txtCotaTerenIndiviza.Text.Split(CType("/", Char))(0)) Then
                MsgBox("Numaratorul nu este o valoare numerica.", MsgBoxStyle.Critical, Me.Text)
            ElseIf Not IsNumeric(Me.txtCotaTerenIndiviza.Text.Split(CType("/", Char))(1)) Then
                MsgBox("Numitorul nu este o valoare numerica.", MsgBoxStyle.Critical, Me.Text)
            Else 'valoarea cotei terenului indiviza este numerica	
                Dim strSortedStringArray() As String
                strSortedStringArray = Me.txtCotaTerenIndiviza.Text.Split(CType("/", Char))
                If CDbl(strSortedStringArray(0)) - CInt(strSortedStringArray(0)) <> 0.0 Or CDbl(strSortedStringArray(1)) - CInt(strSortedStringArray(1)) <> 0.0 Then
                    'convertire numar in adevarata valoare intreaga
                    'verific daca numaratorul contine separatorul zecimal
                    Dim intNumar1 As Integer = 0
                    If InStr(strSortedStringArray(0), ".") > 0 Then
                        intNumar1 = strSortedStringArray(0).Length - InStr(strSortedStringArray(0), ".")
                    End If
                    'verific daca numitorul contine separatorul zecimal
                    Dim intNumar2 As Integer = 0
                    If InStr(strSortedStringArray(1), ".") > 0 Then
                        intNumar2 = strSortedStringArray(1).Length - InStr(strSortedStringArray(1), ".")
                    End If
                    If intNumar1 > 0 Or intNumar2 > 0 Then
                        MsgBox("Cota de teren indiviza introdusa de dvs a fost corectata sub forma: " & CDbl(strSortedStringArray(0)) * 10 ^ Math.Max(intNumar1, intNumar2) & "/" & CDbl(strSortedStringArray(1)) * 10 ^ Math.Max(intNumar1, intNumar2), MsgBoxStyle.Information, Me.Text)
                        Me.txtCotaTerenIndiviza.Text = CStr(CDbl(strSortedStringArray(0)) * 10 ^ Math.Max(intNumar1, intNumar2)) & "/" & CStr(CDbl(strSortedStringArray(1)) * 10 ^ Math.Max(intNumar1, intNumar2))
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub txtCotaTerenIndiviza_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles txtCotaTerenIndiviza.MaskInputRejected

    End Sub
    ''' <summary>
    ''' Only enables the boxes. Clearing the selection does not disable them, so the code paths that
    ''' clear it disable the boxes themselves.
    ''' </summary>
    Private Sub cboCotaPartiComune_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCotaPartiComune.SelectedIndexChanged
        If Me.cboCotaPartiComune.SelectedIndex <> -1 Then
            Me.txtCotaPartiComune.Enabled = True
            Me.txtCotaTerenIndiviza.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The focus-loss counterpart of SaveIndUnit's common-parts check, with the same warnings and
    ''' rewrite and no blocking.
    ''' </summary>
    Private Sub txtCotaPartiComune_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCotaPartiComune.LostFocus
        'Verif cota parti comune
        If Me.txtCotaPartiComune.Text.Trim.Length <> 0 Then
            If Me.txtCotaPartiComune.Text.Split(CType("/", Char)).Length = 1 Then
                MsgBox("Cota parti comune trebuie sa contina cel putin un caracter '/'.", MsgBoxStyle.Critical, Me.Text)
            ElseIf Me.txtCotaPartiComune.Text.Split(CType("/", Char)).Length > 2 Then
                MsgBox("Cota parti comune trebuie sa contina un singur caracter '/'.", MsgBoxStyle.Critical, Me.Text)
            ElseIf Not IsNumeric(Me.txtCotaPartiComune.Text.Split(CType("/", Char))(0)) Then
                MsgBox("Numaratorul nu este o valoare numerica.", MsgBoxStyle.Critical, Me.Text)
            ElseIf Not IsNumeric(Me.txtCotaPartiComune.Text.Split(CType("/", Char))(1)) Then
                MsgBox("Numitorul nu este o valoare numerica.", MsgBoxStyle.Critical, Me.Text)
            Else 'valoarea cotei parti comune este numerica	
                Dim strSortedStringArray() As String
                strSortedStringArray = Me.txtCotaPartiComune.Text.Split(CType("/", Char))
                If CDbl(strSortedStringArray(0)) - CInt(strSortedStringArray(0)) <> 0.0 Or CDbl(strSortedStringArray(1)) - CInt(strSortedStringArray(1)) <> 0.0 Then
                    'convertire numar in adevarata valoare intreaga
                    'verific daca numaratorul contine separatorul zecimal
                    Dim intNumar1 As Integer = 0
                    If InStr(strSortedStringArray(0), ".") > 0 Then
                        intNumar1 = strSortedStringArray(0).Length - InStr(strSortedStringArray(0), ".")
                    End If
                    'verific daca numitorul contine separatorul zecimal
                    Dim intNumar2 As Integer = 0
                    If InStr(strSortedStringArray(1), ".") > 0 Then
                        intNumar2 = strSortedStringArray(1).Length - InStr(strSortedStringArray(1), ".")
                    End If
                    If intNumar1 > 0 Or intNumar2 > 0 Then
                        MsgBox("Cota parti comune introdusa de dvs a fost corectata sub forma: " & CDbl(strSortedStringArray(0)) * 10 ^ Math.Max(intNumar1, intNumar2) & "/" & CDbl(strSortedStringArray(1)) * 10 ^ Math.Max(intNumar1, intNumar2), MsgBoxStyle.Information, Me.Text)
                        Me.txtCotaPartiComune.Text = CStr(CDbl(strSortedStringArray(0)) * 10 ^ Math.Max(intNumar1, intNumar2)) & "/" & CStr(CDbl(strSortedStringArray(1)) * 10 ^ Math.Max(intNumar1, intNumar2))
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The Validating handlers only mark the control through errProvider and a pink background.
    ''' e.Cancel is never set, so focus can still leave, and SaveIndUnit does not read these marks.
    ''' This handler also checks empty text, while most others skip it.
    ''' </summary>
    Private Sub txtApNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtApNo.Validating
        If Not frmSalvare.IsAlphaNum(Me.txtApNo.Text) Then
            Me.errProvider.SetError(Me.txtApNo, "Nu este o valoare alfanumerica.")
            Me.txtApNo.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtApNo, "")
            Me.txtApNo.BackColor = SystemColors.Window
        End If
    End Sub
    ''' <summary>
    ''' Checked even when empty, unlike the optional fields further below.
    ''' </summary>
    Private Sub txtCotaPartiComune_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCotaPartiComune.Validating
        If Not frmSalvare.IsAlphaNum(Me.txtCotaPartiComune.Text) Then
            Me.errProvider.SetError(Me.txtCotaPartiComune, "Nu este o valoare alfanumerica.")
            Me.txtCotaPartiComune.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtCotaPartiComune, "")
            Me.txtCotaPartiComune.BackColor = SystemColors.Window
        End If
    End Sub
    Private Sub txtCotaTerenIndiviza_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCotaTerenIndiviza.Validating
        If Not frmSalvare.IsAlphaNum(Me.txtCotaTerenIndiviza.Text) Then
            Me.errProvider.SetError(Me.txtCotaTerenIndiviza, "Nu este o valoare alfanumerica.")
            Me.txtCotaTerenIndiviza.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtCotaTerenIndiviza, "")
            Me.txtCotaTerenIndiviza.BackColor = SystemColors.Window
        End If
    End Sub
    ''' <summary>
    ''' Optional fields such as this one skip the check when empty and clear any earlier mark.
    ''' </summary>
    Private Sub txtEntry_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEntry.Validating
        If Me.txtEntry.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(Me.txtEntry.Text) Then
            Me.errProvider.SetError(Me.txtEntry, "Nu este o valoare alfanumerica.")
            Me.txtEntry.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtEntry, "")
            Me.txtEntry.BackColor = SystemColors.Window
        End If
    End Sub
    Private Sub txtFloor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFloor.Validating
        If Me.txtFloor.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(Me.txtFloor.Text) Then
            Me.errProvider.SetError(Me.txtFloor, "Nu este o valoare alfanumerica.")
            Me.txtFloor.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtFloor, "")
            Me.txtFloor.BackColor = SystemColors.Window
        End If
    End Sub
    Private Sub txtNotes_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNotes.Validating
        If Me.txtNotes.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(Me.txtNotes.Text) Then
            Me.errProvider.SetError(Me.txtNotes, "Nu este o valoare alfanumerica.")
            Me.txtNotes.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtNotes, "")
            Me.txtNotes.BackColor = SystemColors.Window
        End If
    End Sub
    Private Sub txtSection_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSection.Validating
        If Me.txtSection.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(Me.txtSection.Text) Then
            Me.errProvider.SetError(Me.txtSection, "Nu este o valoare alfanumerica.")
            Me.txtSection.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtSection, "")
            Me.txtSection.BackColor = SystemColors.Window
        End If
    End Sub
    ''' <summary>
    ''' Empty is allowed, in line with SaveIndUnit treating measured area as optional.
    ''' </summary>
    Private Sub txtSupMasurataSol_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSupMasurataSol.Validating
        If Me.txtSupMasurataSol.Text <> "" AndAlso Not IsNumeric(Me.txtSupMasurataSol.Text) Then
            Me.errProvider.SetError(Me.txtSupMasurataSol, "Nu este o valoare numerica.")
            Me.txtSupMasurataSol.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtSupMasurataSol, "")
            Me.txtSupMasurataSol.BackColor = SystemColors.Window
        End If
    End Sub
    ''' <summary>
    ''' No empty exemption, because useful area is required at save.
    ''' </summary>
    Private Sub txtSupUtila_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSupUtila.Validating
        If Not IsNumeric(Me.txtSupUtila.Text) Then
            Me.errProvider.SetError(Me.txtSupUtila, "Nu este o valoare numerica.")
            Me.txtSupUtila.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtSupUtila, "")
            Me.txtSupUtila.BackColor = SystemColors.Window
        End If
    End Sub
    Private Sub txtTopoNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTopoNo.Validating
        If Me.txtTopoNo.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(Me.txtTopoNo.Text) Then
            Me.errProvider.SetError(Me.txtTopoNo, "Nu este o valoare alfanumerica.")
            Me.txtTopoNo.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtTopoNo, "")
            Me.txtTopoNo.BackColor = SystemColors.Window
        End If
    End Sub
    Private Sub txtPAPERCADNO_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPAPERCADNO.Validating
        If Me.txtPAPERCADNO.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(Me.txtPAPERCADNO.Text) Then
            Me.errProvider.SetError(Me.txtPAPERCADNO, "Nu este o valoare alfanumerica.")
            Me.txtPAPERCADNO.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtPAPERCADNO, "")
            Me.txtPAPERCADNO.BackColor = SystemColors.Window
        End If
    End Sub
    Private Sub txtPAPERLBNO_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPAPERLBNO.Validating
        If Me.txtPAPERLBNO.Text <> "" AndAlso Not frmSalvare.IsAlphaNum(Me.txtPAPERLBNO.Text) Then
            Me.errProvider.SetError(Me.txtPAPERLBNO, "Nu este o valoare alfanumerica.")
            Me.txtPAPERLBNO.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtPAPERLBNO, "")
            Me.txtPAPERLBNO.BackColor = SystemColors.Window
        End If
    End Sub
    ''' <summary>
    ''' No empty exemption, because the room count is required at save.
    ''' </summary>
    Private Sub txtRoomNo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRoomNo.Validating
        If Not IsNumeric(Me.txtRoomNo.Text) Then
            Me.errProvider.SetError(Me.txtRoomNo, "Nu este o valoare numerica.")
            Me.txtRoomNo.BackColor = Color.Pink
        Else
            Me.errProvider.SetError(Me.txtRoomNo, "")
            Me.txtRoomNo.BackColor = SystemColors.Window
        End If
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

    End Sub
End Class
