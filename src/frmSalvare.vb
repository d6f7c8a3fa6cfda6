' Checks the land, building, parcel and point tables of a loaded CGXML dataset and shows findings
' in a list view. Four of the five checks return a string array whose element 0 is "true" or
' "false" and whose later elements name the failing LANDID values, so a caller tests element 0 and
' then reads the rest. The remaining check returns a plain Boolean. CGFILE must be set before any
' check runs, since every check reads _cgfile directly. AddError fills lstErrors, and
' citesteValidari loads the rule set from the Data folder beside the executable.
Imports GenerareCG.CGXML

Partial Public Class frmSalvare
    Public Shared coorddecimals As Integer = 3
    Dim booOk As Boolean = True
    Public fValidariCp As ValidariCP
    Public Property ValidationErrors() As List(Of ValidationError)
        Get
            Return _errors
        End Get
        Set(ByVal value As List(Of ValidationError))
            _errors = value
        End Set
    End Property
    Public Property CGFILE() As CGXML
        Get
            Return _cgfile
        End Get
        Set(ByVal value As CGXML)
            _cgfile = value
        End Set
    End Property
    Private _cgfile As CGXML
    Public Property CurrentFileID() As Integer
        Get
            Return _fileid
        End Get
        Set(ByVal value As Integer)
            _fileid = value
        End Set
    End Property
    Private _fileid As Integer
    Public silent As Boolean = False
    Private _ServerPath As String
    Private _errors As List(Of ValidationError)

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' True when the text holds at least one letter or digit, so "12/100", "123.45" and notes
    ''' with spaces pass, while an empty text or one of signs only fails.
    ''' </summary>
    Public Shared Function IsAlphaNum(ByVal text As String) As Boolean
        Return Not String.IsNullOrEmpty(text) AndAlso text.Any(Function(c) Char.IsLetterOrDigit(c))
    End Function

    Private Function ExtractImmNamefromList(ByVal landid As Integer) As String
        Dim ImmName As String = ""

        Return ImmName
    End Function
    ''' <summary>
    ''' Uses one index both as the item's image index and as the position in lstErrors.Groups, so
    ''' that index must exist in Groups. The tooltip repeats type, error and suggestion in one text,
    ''' and the function always returns True.
    ''' </summary>
    Private Function AddError(ByVal strTip As String, ByVal intGrupSiImagine As Integer, ByVal strEroare As String, ByVal strSugestie As String) As Boolean
        lstErrors.Items.Add(strTip, intGrupSiImagine).SubItems.AddRange(New String() {strEroare, strSugestie})
        lstErrors.Items(lstErrors.Items.Count - 1).ToolTipText = strTip & ": " & strEroare & vbCrLf & "Sugestie: " & strSugestie
        lstErrors.Items(lstErrors.Items.Count - 1).Group = lstErrors.Groups(intGrupSiImagine)
        Return True
    End Function

    ''' <summary>
    ''' When the file is missing it returns False and leaves fValidariCp untouched, which is Nothing
    ''' if it was never loaded.
    ''' </summary>
    Private Function citesteValidari() As Boolean
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Data\ValidariCP.xml") Then
            fValidariCp = New ValidariCP
            fValidariCp.ReadXml((Application.StartupPath & "\Data\ValidariCP.xml"))

            Return True
        Else
            Return False
        End If
    End Function

#Region "Validari"
    ''' <summary>
    ''' A land or building fails when it has two points or fewer. Points are matched on IMMOVABLEID
    ''' for lands and on BUILDINGID for buildings.
    ''' </summary>
    Private Function validareNrCoordonate(ByVal strEntitate As String) As String()
        Dim immNo(0) As String
        Dim faulty As Boolean
        immNo(0) = "true"
        ' An entity other than "imobil" or "cladire" matches no case and returns just {"true"}.
        Select Case strEntitate

            Case "imobil" : For Each rLow As DataRow In _cgfile.Land.Rows
                    faulty = _cgfile.Points.Select("IMMOVABLEID=" & rLow("LANDID")).Length <= 2
                    If faulty Then
                        ' ReDim with the old length as upper bound adds one slot. For example,
                        ' length 1 becomes 2, and the LANDID goes to index 1.
                        ReDim Preserve immNo(immNo.Length)
                        immNo(0) = "false"
                        immNo(immNo.Length - 1) = rLow("LANDID")
                    End If
                Next
            Case "cladire" : If _cgfile.Building.Rows.Count > 0 Then
                    For Each rBuild As CGXML.BuildingRow In _cgfile.Building
                        faulty = _cgfile.Points.Select("BUILDINGID=" & rBuild("BUILDINGID")).Length <= 2
                        If faulty Then
                            ' Each faulty building adds two slots. For example, length 1 becomes
                            ' 3, with the LANDID at index 1 and "C" plus BUILDNO at index 2, so
                            ' readers must take the entries in pairs.
                            ReDim Preserve immNo(immNo.Length + 1)
                            immNo(0) = "false"
                            immNo(immNo.Length - 2) = rBuild("LANDID")
                            immNo(immNo.Length - 1) = "C" & rBuild("BUILDNO")
                        End If
                    Next
                Else
                    Return immNo
                End If
        End Select
        Return immNo
    End Function
    Private Function validareParcelaTerenCoor() As String()
        'returneaza true daca nu exista \ exista fara coordonate
        Dim immNo(0) As String
        immNo(0) = "true"
        ' And does not short-circuit, so both the point and the parcel Select run for every land.
        For Each rLow As DataRow In _cgfile.Land.Rows
            ' A land is listed when it has at least one point and no parcel rows.
            If _cgfile.Points.Select("IMMOVABLEID=" & rLow("LANDID")).Length > 0 And _cgfile.Parcel.Select("LANDID=" & rLow("LANDID")).Length = 0 Then
                ReDim Preserve immNo(immNo.Length)
                immNo(0) = "false"
                immNo(immNo.Length - 1) = rLow("LANDID")
            End If
        Next
        Return immNo
    End Function
    ''' <summary>
    ''' Returns True at once for a single land and also for an empty table, since both sums then
    ''' stay 0.
    ''' </summary>
    Private Function validareTerenNouCuTerenVechi() As Boolean
        'true daca suprafata terenului vechi este egala cu suprafata terenului nou
        If _cgfile.Land.Rows.Count = 1 Then
            Return True
        End If
        Dim sumaVechi As Double = 0
        Dim sumaNou As Double = 0
        For i As Int16 = 0 To _cgfile.Land.Rows.Count - 1
            ' Areas of rows with ISNEW = 0 go to sumaNou and all other rows go to sumaVechi. Null
            ' areas are skipped.
            If _cgfile.Land(i)("ISNEW") = 0 Then
                If Not IsDBNull(_cgfile.Land(i)("MEASUREDAREA")) Then sumaNou += _cgfile.Land(i)("MEASUREDAREA")
            Else
                If Not IsDBNull(_cgfile.Land(i)("MEASUREDAREA")) Then sumaVechi += _cgfile.Land(i)("MEASUREDAREA")
            End If
        Next
        ' When both sums are 0 the check passes. Otherwise the Double values must match exactly,
        ' so 500 against 499.99 fails.
        If Not (sumaVechi = 0 And sumaNou = 0) Then
            If sumaVechi <> sumaNou Then
                Return False
            End If
        End If
        Return True
    End Function
    Private Function validareSumaCladiriCuTeren() As String()
        'returneaza true daca suma cladirilor nu depaseste suprafata terenului
        Dim immNo(0) As String
        immNo(0) = "true"
        If _cgfile.Building.Rows.Count <= 0 Then Return immNo
        For i As Int16 = 0 To _cgfile.Land.Rows.Count - 1
            Dim sumaBuild As Double = 0
            ' Buildings are linked to a land only through LANDID, and null building areas count as
            ' 0.
            For Each rBuild As DataRow In _cgfile.Building.Select("LANDID=" & _cgfile.Land.Rows(i)("LANDID"))
                If Not IsDBNull(rBuild("MEASUREDAREA")) Then sumaBuild += rBuild("MEASUREDAREA")
            Next
            ' The test is strictly greater, so on a 200 land, buildings of 120 and 80 pass while
            ' 150 and 80 fail.
            If sumaBuild > _cgfile.Land(i)("MEASUREDAREA") Then
                ReDim Preserve immNo(immNo.Length)
                immNo(0) = "false"
                immNo(immNo.Length - 1) = _cgfile.Land(i)("LANDID")
            End If
        Next
        Return immNo
    End Function
    Private Function validareSumaParceleCuTeren() As String()
        'returneaza true daca suma parcelelor este egala cu suprafata terenului
        Dim immNo(0) As String
        immNo(0) = "true"
        For i As Int16 = 0 To _cgfile.Land.Rows.Count - 1
            ' Only lands with more than two points are checked here, which is the opposite of the
            ' two-or-fewer rule in validareNrCoordonate.
            If _cgfile.Points.Select("IMMOVABLEID=" & _cgfile.Land.Rows(i)("LANDID")).Length > 2 Then
                Dim sumaPar As Double = 0
                For Each rPar As DataRow In _cgfile.Parcel.Select("LANDID=" & _cgfile.Land.Rows(i)("LANDID"))
                    If Not IsDBNull(rPar("MEASUREDAREA")) Then sumaPar += rPar("MEASUREDAREA")
                Next
                ' The parcel sum must equal the land area exactly. For example, parcels of 300 and
                ' 199.99 on a 500 land add the LANDID.
                If Not sumaPar = _cgfile.Land(i)("MEASUREDAREA") Then
                    ReDim Preserve immNo(immNo.Length)
                    immNo(0) = "false"
                    immNo(immNo.Length - 1) = _cgfile.Land(i)("LANDID")
                End If
            End If
        Next
        Return immNo
    End Function
#End Region
End Class
