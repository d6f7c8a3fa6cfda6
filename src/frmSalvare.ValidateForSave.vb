' Checks a loaded CGXML data set before saving and lists what it finds in the form's list view. On
' load, when booOk is already True, ValidateforSave runs BasicValidation first. BasicValidation
' walks registrations, land, persons and deeds, then each land row's address, buildings and
' parcels, reporting each problem through AddError. It then runs the checks configured for the
' GENERAL_CADASTRE flow by method name, then esteGraficValid and NomenclatorValidation, and
' derives booOk and the OK button's DialogResult from list view group 0. ValidationError holds one
' finding: the kind of object, an item, an id, a message, a suggestion and an error flag.
Partial Public Class frmSalvare
    Inherits System.Windows.Forms.Form

#Region "Validare XML"
    Private Sub BasicValidation()
        ' Each registration row without POSITION adds its own entry, so three such rows give three
        ' identical messages.
        For Each DE As CGXML.RegistrationRow In CGFILE.Registration.Rows
            If DE.IsPOSITIONNull Then AddError("Eroare", 0, "Inscrierile din cartea funciara nu au coompletat numarul inscrierii", "Corectati informatiile referitoare la inscriere")
        Next
        ' ENCLOSED and COAREA are checked again in the per-land loop below, so a land row lacking
        ' either gets an entry from each loop.
        For Each IMB As CGXML.LandRow In _cgfile.Land
            If IMB.IsENCLOSEDNull Then AddError("Eroare", 0, "Fisierul CGXML nu contine completat campul Imprejmuit/Neimprejmuit", "Corectati informatiile referitoare la teren")
            If IMB.IsCOAREANull Then AddError("Eroare", 0, "Fisierul CGXML nu contine completat campul Cooperativizat/Necooperativizat", "Corectati informatiile referitoare la teren")
        Next

        For Each PER As CGXML.PersonRow In _cgfile.Person
            If PER.IsIDENTIFIEDNull Then AddError("Eroare", 0, "Fisierul CGXML nu contine completat campul Identificat/Neidentificat", "Corectati informatiile referitoare la persoana")
            If PER.IsDEFUNCTNull Then AddError("Eroare", 0, "Fisierul CGXML nu contine completat campul Defunct", "Corectati informatiile referitoare la persoana")
        Next

        For Each act As CGXML.DeedRow In _cgfile.Deed
            ' The limit is strict: an authority of 50 characters passes and one of 51 is reported.
            If act.AUTHORITY.Length > 50 Then AddError("Eroare", 0, "Fisierul CGXML contine acte in care autoritatea emitenta este mai mare de 50 de caractere", "Corectati informatiile referitoare la acte")
        Next

        ' Both arrays are refilled for every land row and hold only that land's buildings and
        ' parcels.
        Dim rowBuilding() As DataRow
        Dim rowParcel() As DataRow

        For Each land As CGXML.LandRow In CGFILE.Land.Rows

            ' A CADGENNO that is null, empty or only whitespace counts as missing.
            If land.IsCADGENNONull OrElse land.CADGENNO.ToString.Trim = "" Then
                AddError("Eroare", 0, "Nu ati complatet identificatorul numar CADGEN", "Completati Numar CADGEN din cadrul ferestrei informatii teren.")
            End If

            ' Missing and non-numeric sectors are separate cases, so at most one of these two
            ' messages comes from this block. IsNumeric accepts signed values, so a sector of -3
            ' passes.
            If land.IsCADSECTORNull OrElse land.CADSECTOR.ToString.Trim = "" Then
                AddError("Eroare", 0, "Imobilul nu are sectorul cadastral completat", "Completati sectorul cadastral al imobilului.")
            ElseIf Not IsNumeric(land.CADSECTOR.ToString) Then
                AddError("Eroare", 0, "Sectorul cadastral trebuie sa fie o valoare numerica", "Corectati sectorul cadastral al imobilului.")
            End If

            If land.IsCOAREANull Then
                AddError("Eroare", 0, "Imobilul nu are specificat daca se afla intr-o zona cooperativizata/necooperativizata.", "Specificati zona in care se afla imobilul.")
            End If

            If land.IsENCLOSEDNull Then
                AddError("Eroare", 0, "Imobilul nu are specificat daca acesta este imprejmuit/neimprejmuit.", "Specificati daca imobilul este imprejmuit/neimprejmuit.")
            End If

            ' A null tax value is allowed and only exactly 0 is reported, so a negative value
            ' passes this check.
            If Not land.IsTAXVALUENull AndAlso land.TAXVALUE = 0 Then
                AddError("Eroare", 0, "Valoarea de impozitare trebuie sa fie o valoare numerica mai mare ca 0.", "Completati/modificati valoarea de impozitare")
            End If

            ' These optional text fields are only checked when present and non-empty, and
            ' IsAlphaNum alone decides whether the value is accepted.
            If Not land.IsNOTESNull AndAlso land.NOTES <> "" Then
                If Not IsAlphaNum(land.NOTES) Then AddError("Eroare", 0, "Descrierea imobilului trebuie sa fie o valoare alfanumerica.", "Corectati/modificati descrierea imobilului")
            End If

            If Not land.IsPAPERCADNONull AndAlso land.PAPERCADNO <> "" Then
                If Not IsAlphaNum(land.PAPERCADNO) Then AddError("Eroare", 0, "Numarul cadastral hartie trebuie sa fie o valoare alfanumerica.", "Corectati/modificati Numarul cadastral hartie")
            End If

            If Not land.IsPAPERLBNONull AndAlso land.PAPERLBNO <> "" Then
                If Not IsAlphaNum(land.PAPERLBNO) Then AddError("Eroare", 0, "Numarul carte funciara hartie trebuie sa fie o valoare alfanumerica.", "Corectati/modificati Numarul carte funciara hartie")
            End If

            If Not land.IsTOPONONull AndAlso land.TOPONO <> "" Then
                If Not IsAlphaNum(land.TOPONO) Then AddError("Eroare", 0, "Numarul topografic trebuie sa fie o valoare alfanumerica.", "Corectati/modificati Numarul topografic")
            End If

            ' This repeats the numeric test above, so a non-numeric sector such as 12a is reported
            ' twice for the same land.
            If Not land.IsCADSECTORNull AndAlso land.CADSECTOR <> "" Then
                If Not IsNumeric(land.CADSECTOR) Then AddError("Eroare", 0, "Sectorul cadastral trebuie sa fie o valoare numerica.", "Corectati/modificati Sectorul cadastral")
            End If
            
            ' A land row may have no address. A non-null ADDRESSID must match an Address row, and
            ' only a matching row goes on to the field checks.
            If Not land.IsADDRESSIDNull Then
                Dim ADDRESSID As Integer = land.ADDRESSID

                If CGFILE.Address.FindByADDRESSID(ADDRESSID) Is Nothing Then
                    AddError("Eroare", 0, "Adresa specificata pe baza ID-ul completat in cadrul terenului nu exista", "Verificati fisierul CGXML.")
                Else
                    AddressValidation(CGFILE.Address.FindByADDRESSID(ADDRESSID))
                End If

            End If

            ' The filter is built by concatenation, e.g. LANDID 7 gives "LANDID=7". The DataRow
            ' results are narrowed to BuildingRow when passed to BuildingValidation.
            rowBuilding = CGFILE.Building.Select("LANDID=" & land.LANDID)
            For Each DE As DataRow In rowBuilding
                BuildingValidation(DE)
            Next
            ' Parcels are gathered the same way, by the current land's LANDID.
            rowParcel = CGFILE.Parcel.Select("LANDID=" & land.LANDID)
            For Each DP As DataRow In rowParcel
                ParcelValidation(DP)
            Next
        Next
    End Sub
    ''' <summary>
    ''' Called once for each land or building that references an address, so an address shared by a
    ''' land and its building is checked and reported once per reference.
    ''' </summary>
    Private Sub AddressValidation(ByVal rowaddress As CGXML.AddressRow)

        ' Each optional address field follows one rule: null or empty is skipped, and anything
        ' else must pass IsAlphaNum.
        If Not rowaddress.IsAPNONull AndAlso rowaddress.APNO.ToString <> "" Then
            If Not IsAlphaNum(rowaddress.APNO.ToString) Then AddError("Eroare", 0, "Numar apartament din cadrul adresei trebuie sa fie o valoare alfanumerica", "Corectati adresa")
        End If
        If Not rowaddress.IsBLOCKNull AndAlso rowaddress.BLOCK.ToString <> "" Then
            If Not IsAlphaNum(rowaddress.BLOCK.ToString) Then AddError("Eroare", 0, "Numar bloc din cadrul adresei trebuie sa fie o valoare alfanumerica", "Corectati adresa")
        End If
        If Not rowaddress.IsDESCRIPTIONNull AndAlso rowaddress.DESCRIPTION.ToString <> "" Then
            If Not IsAlphaNum(rowaddress.DESCRIPTION.ToString) Then AddError("Eroare", 0, "Descrierea adresei trebuie sa fie o valoare alfanumerica", "Corectati adresa")
        End If
        If Not rowaddress.IsDISTRICTNAMENull AndAlso rowaddress.DISTRICTNAME.ToString <> "" Then
            If Not IsAlphaNum(rowaddress.DISTRICTNAME.ToString) Then AddError("Eroare", 0, "Denumirea subunitatii administrative trebuie sa fie o valoare alfanumerica", "Corectati adresa")
        End If

        If Not rowaddress.IsENTRYNull AndAlso rowaddress.ENTRY.ToString <> "" Then
            If Not IsAlphaNum(rowaddress.ENTRY.ToString) Then AddError("Eroare", 0, "Numar scarii trebuie sa fie o valoare alfanumerica", "Corectati adresa")
        End If
        If Not rowaddress.IsFLOORNull AndAlso rowaddress.FLOOR.ToString <> "" Then
            If Not IsAlphaNum(rowaddress.FLOOR.ToString) Then AddError("Eroare", 0, "Etajul din cadrul adresei trebuie sa fie o valoare alfanumerica", "Corectati adresa")
        End If
        ' INTRAVILAN decides the case: True requires a non-blank SIRUTA, False requires nothing
        ' more, and null is reported.
        If Not rowaddress.IsINTRAVILANNull AndAlso rowaddress.INTRAVILAN = True Then
            If rowaddress.IsSIRUTANull OrElse rowaddress.SIRUTA.ToString.Trim = "" Then
                AddError("Eroare", 0, "Nu a fost specificata localitatea pentru adresa de intravilan.", "Corectati adresa")
            End If
        ElseIf rowaddress.IsINTRAVILANNull Then
            AddError("Eroare", 0, "Nu a fost specificat daca adresa se afla in intravilan sau extravilan", "Corectati adresa")
        End If
        If Not rowaddress.IsPOSTALNUMBERNull AndAlso rowaddress.POSTALNUMBER.ToString <> "" Then
            If Not IsAlphaNum(rowaddress.POSTALNUMBER.ToString) Then AddError("Eroare", 0, "Numar postal trebuie sa fie o valoare alfanumerica", "Corectati adresa")
        End If
        If Not rowaddress.IsSECTIONNull AndAlso rowaddress.SECTION.ToString <> "" Then
            If Not IsAlphaNum(rowaddress.SECTION.ToString) Then AddError("Eroare", 0, "Numar postal trebuie sa fie o valoare alfanumerica", "Corectati adresa")
        End If
        If Not rowaddress.IsSTREETNAMENull AndAlso rowaddress.STREETNAME.ToString <> "" Then
            If Not IsAlphaNum(rowaddress.STREETNAME.ToString) Then AddError("Eroare", 0, "Denumirea arterei trebuie sa fie o valoare alfanumerica", "Corectati adresa")
        End If
        If Not rowaddress.IsZIPCODENull AndAlso rowaddress.ZIPCODE.ToString <> "" Then
            ' OrElse ensures CInt only runs on a value IsNumeric accepted. A zip code of 00000 is
            ' numeric but converts to 0, so it is reported.
            If Not IsNumeric(rowaddress.ZIPCODE.ToString) OrElse CInt(rowaddress.ZIPCODE) = 0 Then AddError("Eroare", 0, "Codul postal trebuie sa fie o valoare numerica mai mare ca 0.", "Corectati adresa")
        End If
    End Sub
    ''' <summary>
    ''' Every parcel message embeds the parcel NUMBER so the entry can be traced to its row.
    ''' </summary>
    Private Sub ParcelValidation(ByVal rowparcel As CGXML.ParcelRow)
        ' The use category is required, and null and empty are treated the same.
        If rowparcel.IsUSECATEGORYNull OrElse rowparcel.USECATEGORY.ToString = "" Then
            AddError("Eroare", 0, "Nu ati specificat categoria de folosinta a parcelei " & rowparcel.NUMBER.ToString & " trebuie sa fie o valoare alfanumerica.", "Corectati/modificati descrierea parcelei")
        End If
        If Not rowparcel.IsNOTESNull AndAlso rowparcel.NOTES <> "" Then
            If Not IsAlphaNum(rowparcel.NOTES) Then AddError("Eroare", 0, "Descrierea parcelei " & rowparcel.NUMBER.ToString & " trebuie sa fie o valoare alfanumerica.", "Corectati/modificati descrierea parcelei")
        End If
        If Not rowparcel.IsLANDPLOTNONull AndAlso rowparcel.LANDPLOTNO <> "" Then
            If Not IsAlphaNum(rowparcel.LANDPLOTNO) Then AddError("Eroare", 0, "Numarul tarla a parcelei " & rowparcel.NUMBER.ToString & " trebuie sa fie o valoare alfanumerica.", "Corectati/modificati Numarul tarla ")
        End If
        If Not rowparcel.IsTITLENONull AndAlso rowparcel.TITLENO <> "" Then
            If Not IsAlphaNum(rowparcel.TITLENO) Then AddError("Eroare", 0, "Numarul titlului de proprietate al parcelei " & rowparcel.NUMBER.ToString & " trebuie sa fie o valoare alfanumerica.", "Corectati/modificati Numarul titlului de proprietate")
        End If
        If Not rowparcel.IsPARCELNONull AndAlso rowparcel.PARCELNO <> "" Then
            If Not IsAlphaNum(rowparcel.PARCELNO) Then AddError("Eroare", 0, "Numarul parcelei din cadrul tilului aferent parcelei " & rowparcel.NUMBER.ToString & " trebuie sa fie o valoare alfanumerica.", "Corectati/modificati numarul parcela")
        End If

        ' As for land, a null tax value passes and only exactly 0 is reported.
        If Not rowparcel.IsTAXVALUENull AndAlso rowparcel.TAXVALUE = 0 Then
            AddError("Eroare", 0, "Valoarea de impozitare a parcelei " & rowparcel.NUMBER.ToString & " trebuie sa fie o valoare numerica mai mare ca 0.", "Completati/modificati valoarea de impozitare")
        End If
    End Sub
    ''' <summary>
    ''' Building messages name the building as C plus BUILDNO, so BUILDNO 2 appears as C2.
    ''' </summary>
    Private Sub BuildingValidation(ByVal rowbuilding As CGXML.BuildingRow)
        ' The destination code is required, and null and empty are treated the same.
        If rowbuilding.IsBUILDINGDESTINATIONNull OrElse rowbuilding.BUILDINGDESTINATION.ToString = "" Then
            AddError("Eroare", 0, "Nu ati specificat cod grupa destinatie al constructiei C" & rowbuilding.BUILDNO.ToString & " trebuie sa fie o valoare alfanumerica.", "Corectati/modificati descrierea constructiei")
        End If
        If Not rowbuilding.IsNOTESNull AndAlso rowbuilding.NOTES <> "" Then
            If Not IsAlphaNum(rowbuilding.NOTES) Then AddError("Eroare", 0, "Descrierea constructiei C" & rowbuilding.BUILDNO.ToString & " trebuie sa fie o valoare alfanumerica.", "Corectati/modificati descrierea constructiei")
        End If
        If Not rowbuilding.IsPAPERCADNONull AndAlso rowbuilding.PAPERCADNO <> "" Then
            If Not IsAlphaNum(rowbuilding.PAPERCADNO) Then AddError("Eroare", 0, "Numarul cadastral hartie al constructiei C" & rowbuilding.BUILDNO.ToString & " trebuie sa fie o valoare alfanumerica.", "Corectati/modificati Numarul cadastral hartie")
        End If
        If Not rowbuilding.IsPAPERLBNONull AndAlso rowbuilding.PAPERLBNO <> "" Then
            If Not IsAlphaNum(rowbuilding.PAPERLBNO) Then AddError("Eroare", 0, "Numarul carte funciara hartie al constructiei C" & rowbuilding.BUILDNO.ToString & " trebuie sa fie o valoare alfanumerica.", "Corectati/modificati Numarul carte funciara hartie")
        End If
        If Not rowbuilding.IsTOPONONull AndAlso rowbuilding.TOPONO <> "" Then
            If Not IsAlphaNum(rowbuilding.TOPONO) Then AddError("Eroare", 0, "Numarul topografic al constructiei C" & rowbuilding.BUILDNO.ToString & " trebuie sa fie o valoare alfanumerica.", "Corectati/modificati Numarul topografic")
        End If

        ' As for land and parcels, a null tax value passes and only exactly 0 is reported.
        If Not rowbuilding.IsTAXVALUENull AndAlso rowbuilding.TAXVALUE = 0 Then
            AddError("Eroare", 0, "Valoarea de impozitare a constructiei C" & rowbuilding.BUILDNO.ToString & " trebuie sa fie o valoare numerica mai mare ca 0.", "Completati/modificati valoarea de impozitare")
        End If
        ' A building address is resolved and validated the same way as a land address.
        If Not rowbuilding.IsADDRESSIDNull Then
            Dim ADDRESSID As Integer = rowbuilding.ADDRESSID

            If CGFILE.Address.FindByADDRESSID(ADDRESSID) Is Nothing Then
                AddError("Eroare", 0, "Adresa specificata pe baza ID-ul completat in cadrul terenului nu exista", "Verificati fisierul CGXML.")
            Else
                AddressValidation(CGFILE.Address.FindByADDRESSID(ADDRESSID))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs every check and returns booOk. booOk is only ever set to False here, so the result can
    ''' be True only if it was True before the call.
    ''' </summary>
    Public Function ValidateforSave() As Boolean
        Dim formaddress As ssValidare

        ' The ssValidare window is shown only when not silent, and it is closed at the end on both
        ' branches.
        formaddress = New ssValidare
        If Not (silent) Then formaddress.Show()

        ' The fixed checks run before the configured ones, so their entries appear first in the
        ' list.
        BasicValidation()
        ' The configured checks, grafic checks and nomenclature checks all depend on
        ' citesteValidari returning True.
        If citesteValidari() Then
            ' Only validations linked to the GENERAL_CADASTRE flow are run, in the order Select
            ' returns them.
            If fValidariCp.ValidariFluxuri.Select("CodFlux='GENERAL_CADASTRE'").Length > 0 Then
                For Each drVFl As DataRow In fValidariCp.ValidariFluxuri.Select("CodFlux='GENERAL_CADASTRE'")

                    Try
                        ' CodValidare from the first Validari row with the matching IdValidare is
                        ' called by name on this form. Any exception, including no matching row,
                        ' adds one structure warning and the loop moves on to the next validation.
                        CallByName(Me, fValidariCp.Validari.Select("IdValidare=" & drVFl("IdValidare"))(0)("CodValidare"), CallType.Method)
                        ' A full garbage collection is forced after each configured validation.
                        GC.Collect()
                    Catch ex As Exception

                        Dim itm As New ListViewItem("ATENTIE", 2)
                        itm.SubItems.Add("Fisierul XML contine erori de structura.")
                        Me.lstErrors.Items.Add(itm)
                        ' The warning goes into group 2, which the booOk test below does not look
                        ' at, so a failing validation does not by itself block saving.
                        Me.lstErrors.Items(Me.lstErrors.Items.Count - 1).Group = Me.lstErrors.Groups(2)
                    End Try
                Next
                ' The grafic and nomenclature checks run after all configured validations and add
                ' their entries before the group counts are read.
                esteGraficValid()
                NomenclatorValidation()

                ' Any entry in group 0 blocks saving, whoever added it.
                If Me.lstErrors.Groups.Item(0).Items.Count > 0 Then booOk = False
                ' With DialogResult set to Cancel, closing the dialog through OK reports Cancel to
                ' the caller.
                If Not (booOk) Then Me.cmdOk.DialogResult = Windows.Forms.DialogResult.Cancel
                ' The OK marker is added only when groups 0 and 1 are both empty. Entries in group
                ' 2 alone still allow it.
                If Me.lstErrors.Groups.Item(0).Items.Count = 0 And _
                   Me.lstErrors.Groups.Item(1).Items.Count = 0 Then
                    Me.lstErrors.Items.Add("OK", 2)
                    Me.lstErrors.Items(Me.lstErrors.Items.Count - 1).Group = Me.lstErrors.Groups(2)
                End If
            End If
        Else
            ' When citesteValidari returns False, no configured check runs. A group 0 entry is
            ' added and saving is blocked directly.
            Dim itm As New ListViewItem("ATENTIE", 2)
            itm.SubItems.Add("Fisierul XML nu se mai afla in locatia unde a fost instalata aplicatia.")
            itm.SubItems.Add("Fisierul XML nu se mai afla in locatia unde a fost instalata aplicatia.")
            Me.lstErrors.Items.Add(itm)
            Me.lstErrors.Items(Me.lstErrors.Items.Count - 1).Group = Me.lstErrors.Groups(0)
            booOk = False
            Me.cmdOk.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        ' OK is enabled on both branches, so the dialog can always be closed, with the
        ' DialogResult set above.
        cmdOk.Enabled = True
        formaddress.Close()
        Return booOk
    End Function

#End Region
    ''' <summary>
    ''' Validation runs only when booOk is already True as the form loads.
    ''' </summary>
    Private Sub frmSalvare_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If booOk Then
            ValidateforSave()
        End If
    End Sub

    ''' <summary>
    ''' Shows the selected item's ToolTipText as its details. Items built in this file set none, so
    ''' selecting them shows an empty box.
    ''' </summary>
    Private Sub lstErrors_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lstErrors.ItemSelectionChanged
        If e.Item Is Nothing Then
            txtDetails.Text = ""
        Else
            Me.txtDetails.Text = e.Item.ToolTipText
        End If
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

    End Sub
End Class

''' <summary>
''' A plain holder for one finding. Its setters accept any value without checks.
''' </summary>
Public Class ValidationError
    Private _referenceObject As ReferenceObject
    ''' <summary>
    ''' The single constructor assigns every field, so these initial values are always replaced.
    ''' </summary>
    Private _referenceItem As String = ""
    Private _referenceID As Long = 0
    Private _message As String = ""
    Private _suggestion As String = ""
    Private _iserror As Boolean = False

    ''' <summary>
    ''' Members take the values 0 to 10 in declared order, so inserting or reordering members
    ''' changes the integer behind existing values.
    ''' </summary>
    Public Enum ReferenceObject As Integer
        Address
        Building
        BuildingCommonParts
        Contested
        Deed
        IU
        Land
        Parcel
        Person
        Points
        Registration
    End Enum

    ''' <summary>
    ''' All six values are stored as given, including Nothing for the strings.
    ''' </summary>
    Public Sub New(ByVal refobject As ReferenceObject, ByVal refitem As String, ByVal refid As Long, ByVal message As String, ByVal suggestion As String, ByVal iserror As Boolean)
        _referenceObject = refobject
        _referenceItem = refitem
        _referenceID = refid
        _message = message
        _suggestion = suggestion
        _iserror = iserror
    End Sub

    Public Property RefObject() As ReferenceObject
        Get
            Return _referenceObject
        End Get
        Set(ByVal value As ReferenceObject)
            _referenceObject = value
        End Set
    End Property

    Public Property RefItem() As String
        Get
            Return _referenceItem
        End Get
        Set(ByVal value As String)
            _referenceItem = value
        End Set
    End Property

    Public Property RefID() As Long
        Get
            Return _referenceID
        End Get
        Set(ByVal value As Long)
            _referenceID = value
        End Set
    End Property

    Public Property Message() As String
        Get
            Return _message
        End Get
        Set(ByVal value As String)
            _message = value
        End Set
    End Property

    Public Property Suggestion() As String
        Get
            Return _suggestion
        End Get
        Set(ByVal value As String)
            _suggestion = value
        End Set
    End Property

    Public Property IsError() As Boolean
        Get
            Return _iserror
        End Get
        Set(ByVal value As Boolean)
            _iserror = value
        End Set
    End Property

End Class
