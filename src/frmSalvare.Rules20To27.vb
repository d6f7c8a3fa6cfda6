' Runs validation rules ERR20 to ERR27 over the cadastral tables held in _cgfile (Land, Parcel,
' Building, Address) and reports what fails through AddError. Each public ERRnn sub reads its
' severity flag, message and suggestion from fValidariCp.Validari, calls one check function, and
' turns every flagged item into a warning or error line. The check functions return a string
' array: slot 0 is "true" or "false", and the flagged items follow it. For ERR20 to ERR22 these
' items are LANDID/label pairs, and for ERR23 to ERR27 they are single LANDIDs. The configuration
' and _cgfile must be loaded before any rule runs.
Imports System.Xml.Schema
Imports NetTopologySuite.IO.GML2
Imports System.Data.OleDb
Imports ManagedWinapi.Windows.Contents
Imports GenerareCG.FunctiiUtile
Imports System.Data.SqlTypes
Imports System.Math
Imports GenerareCG.ProprietateCorect

Partial Public Class frmSalvare
    Inherits Form

    ''' <summary>
    ''' Reports ERR20 problems for buildings, using the pair-shaped result of
    ''' validareValoareImpozitare called with "constructie".
    ''' </summary>
    Public Sub ERR20() '10724	
        ' Select(...)(0) needs exactly one config row coded 'ERR20'; with no match the empty
        ' result array makes the index throw. The same lookup is repeated three times, once per
        ' column.
        Dim TipVal As Boolean = fValidariCp.Validari.Select("CodValidare='ERR20'")(0).Item("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR20'")(0).Item("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR20'")(0).Item("Sugestie")
        Dim vv As String()

        ' The result array is vv(0) = "false" when anything failed, then entries two at a time:
        ' LANDID, then a display label.
        vv = validareValoareImpozitare("constructie")
        If vv(0) = "false" Then
            If TipVal Then
                ' Step 2 walks the pairs, so i points at the LANDID and i + 1 at its label; e.g.
                ' {"false","12","C3"} gives one message for "C3" on land 12.
                For i As Int16 = 1 To vv.Length - 1 Step 2
                    ' TipValidare True downgrades the rule to a level 1 "Avertizare"; False
                    ' reports a level 0 "Eroare". The message text is the same in both branches.
                    AddError("Avertizare", 1, Mesaj & " (" & vv(i + 1) & " din " & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            Else
                For i As Int16 = 1 To vv.Length - 1 Step 2
                    AddError("Eroare", 0, Mesaj & " (" & vv(i + 1) & " din " & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            End If
        End If
    End Sub
    Public Sub ERR21() '10725	
        Dim TipVal As Boolean = fValidariCp.Validari.Select("CodValidare='ERR21'")(0).Item("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR21'")(0).Item("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR21'")(0).Item("Sugestie")
        Dim vv As String()

        ' Same pair-shaped reporting as ERR20, fed by the building LEGALAREA check below.
        vv = validareSupActeConstructii()
        If vv(0) = "false" Then
            If TipVal Then
                For i As Int16 = 1 To vv.Length - 1 Step 2
                    AddError("Avertizare", 1, Mesaj & " (" & vv(i + 1) & " din " & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            Else
                For i As Int16 = 1 To vv.Length - 1 Step 2
                    AddError("Eroare", 0, Mesaj & " (" & vv(i + 1) & " din " & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Flags every building whose LEGALAREA is null; the actual percentage is never summed here,
    ''' only its presence is tested.
    ''' </summary>
    Private Function validareSupActeConstructii() As String()
        ' 10758	In ACTE sus total pentru constructie pe fiecare act este egal cu 100%

        Dim vv(0) As String
        vv(0) = "true"

        ' Each failing building adds two slots, so the array keeps the LANDID, label layout that
        ' ERR21 reads with Step 2.
        For Each dr As DataRow In _cgfile.Building
            If IsDBNull(dr("LEGALAREA")) Then
                ' The array grows by 2, then the last slot gets the label and the one before it
                ' the LANDID. Building 3 on land 12 gives {"false","12","C3"}.
                ReDim Preserve vv(UBound(vv) + 2)
                vv(0) = "false"
                vv(UBound(vv)) = "C" & dr("BUILDNO")
                vv(UBound(vv) - 1) = dr("LANDID")
            End If
        Next

        Return vv
    End Function
    Public Sub ERR22() '	10726
        Dim TipVal As Boolean = fValidariCp.Validari.Select("CodValidare='ERR22'")(0).Item("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR22'")(0).Item("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR22'")(0).Item("Sugestie")
        Dim vv As String()

        ' Pair-shaped report whose labels read "Parcela " plus the parcel NUMBER.
        vv = validareIntravilanParcela()
        If vv(0) = "false" Then
            If TipVal Then
                For i As Int16 = 1 To vv.Length - 1 Step 2
                    AddError("Avertizare", 1, Mesaj & " (" & vv(i + 1) & " din " & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            Else
                For i As Int16 = 1 To vv.Length - 1 Step 2
                    AddError("Eroare", 0, Mesaj & " (" & vv(i + 1) & " din " & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Flags parcels marked INTRAVILAN while the address of their land is not INTRAVILAN.
    ''' </summary>
    Private Function validareIntravilanParcela() As String()
        '  10764	In Parcela drepturile INTRAVILAN sunt la „Da” daca imobilul asociat parcelei este INTRAVILAN

        Dim vv(0) As String
        vv(0) = "true"

        For Each drParcel As DataRow In _cgfile.Parcel
            ' The nested Not and If reduce to "INTRAVILAN is set and true". Parcels with a null or
            ' false flag are skipped entirely.
            If CBool(If(Not (Not CType(drParcel, CGXML.ParcelRow).IsINTRAVILANNull AndAlso CBool(drParcel("INTRAVILAN"))), False, True)) Then
                ' A land with no ADDRESSID passes silently. Otherwise the land row and then its
                ' address row are looked up, and both lookups assume a matching row exists.
                If IsDBNull(_cgfile.Land.Select("LANDID=" & drParcel("LANDID"))(0)("ADDRESSID")) Then
                ElseIf Not _cgfile.Address.Select("ADDRESSID=" & _cgfile.Land.Select("LANDID=" & drParcel("LANDID"))(0)("ADDRESSID"))(0)("INTRAVILAN") Then
                    ReDim Preserve vv(UBound(vv) + 2)
                    vv(0) = "false"
                    vv(UBound(vv)) = "Parcela " & drParcel("NUMBER")
                    vv(UBound(vv) - 1) = drParcel("LANDID")
                End If
            End If
        Next

        Return vv
    End Function
    Public Sub ERR23() '	10764	
        Dim TipVal As Boolean = fValidariCp.Validari.Select("CodValidare='ERR23'")(0).Item("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR23'")(0).Item("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR23'")(0).Item("Sugestie")
        Dim vv As String()

        ' validareIntravilanImobil returns single LANDIDs, so this loop steps by 1 and the message
        ' shows only the property name.
        vv = validareIntravilanImobil()
        If vv(0) = "false" Then
            If TipVal Then
                For i As Int16 = 1 To vv.Length - 1
                    AddError("Avertizare", 1, Mesaj & " (" & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            Else
                For i As Int16 = 1 To vv.Length - 1
                    AddError("Eroare", 0, Mesaj & " (" & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Flags lands that have at least one building but whose address has INTRAVILAN = False. Lands
    ''' without an ADDRESSID are skipped.
    ''' </summary>
    Private Function validareIntravilanImobil() As String()
        '10765	In Imobil, dreptul INTRAVILAN este la „Da” daca exista constructii sau standalone/dependinte
        'pasul 1 : selectez adresata asociata fiecarui imobil
        'pasul 2 : verific flagul de intravilan, daca este false; verific ca imobilul respectiv sa aibe in lista constructii sau standalone

        Dim vv(0) As String
        vv(0) = "true"

        For Each dr As DataRow In _cgfile.Land
            ' The ElseIf uses And rather than AndAlso, so the address lookup runs even when the
            ' land has no buildings. The address row must therefore exist for every land with an
            ' ADDRESSID.
            If IsDBNull(dr("ADDRESSID")) Then
            ElseIf _cgfile.Building.Select("LANDID=" & dr("LANDID")).Length > 0 And _cgfile.Address.Select("ADDRESSID=" & dr("ADDRESSID"))(0)("INTRAVILAN") = False Then
                ReDim Preserve vv(UBound(vv) + 1)
                vv(0) = "false"
                vv(UBound(vv)) = dr("LANDID")
            End If
        Next

        Return vv
    End Function

    Public Sub ERR24() '	10767	
        Dim TipVal As Boolean = fValidariCp.Validari.Select("CodValidare='ERR24'")(0).Item("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR24'")(0).Item("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR24'")(0).Item("Sugestie")
        Dim vv As String()

        vv = validareConstruitaCC()
        If vv(0) = "false" Then
            If TipVal Then
                For i As Int16 = 1 To vv.Length - 1
                    AddError("Avertizare", 1, Mesaj & " (" & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            Else
                For i As Int16 = 1 To vv.Length - 1
                    AddError("Eroare", 0, Mesaj & " (" & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Compares, per land, the total measured area of its buildings with the total measured area of
    ''' its parcels whose USECATEGORY is "CC".
    ''' </summary>
    Public Function validareConstruitaCC() As String()
        ' 10767	Suprafata masurata a cladirei nu poate fi mai mare decat cea a corpului principal din imobilul (daca ISNEW=0)/parcela asociat(a) sau parcelele (daca ISNEW=1)

        Dim vv(0) As String
        vv(0) = "true"

        ' Both sums are reset for each land, so totals never carry across lands.
        For Each drLand As DataRow In _cgfile.Land
            Dim suppp As Double = 0
            Dim supb As Double = 0
            For Each drParcela As DataRow In _cgfile.Parcel.Select("LANDID=" & drLand("LANDID"))
                ' Only "CC" parcels with a non-null MEASUREDAREA count. A land with buildings but
                ' no such parcel keeps suppp = 0 and is flagged whenever supb > 0.
                If drParcela("USECATEGORY") = "CC" AndAlso Not IsDBNull(drParcela("MEASUREDAREA")) Then suppp += drParcela("MEASUREDAREA")
            Next
            For Each drBuilding As DataRow In _cgfile.Building.Select("LANDID=" & drLand("LANDID"))
                If Not IsDBNull(drBuilding("MEASUREDAREA")) Then supb += drBuilding("MEASUREDAREA")
            Next
            ' A strict comparison: equal totals pass. E.g. CC parcels 120 + 30 = 150 against
            ' buildings totalling 160 flags the land, while 150 against 150 does not.
            If supb > suppp Then
                ReDim Preserve vv(UBound(vv) + 1)
                vv(0) = "false"
                vv(UBound(vv)) = drLand("LANDID")
            End If
        Next

        Return vv
    End Function
    Public Sub ERR25() '    10929	Suma fractiilor utile trebuie sa fie egala cu 1 pentru fiecare proprietar
        Dim TipVal As Boolean = fValidariCp.Validari.Select("CodValidare='ERR25'")(0).Item("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR25'")(0).Item("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR25'")(0).Item("Sugestie")
        Dim vv As String()

        ' validareTotalLegalArea returns single LANDIDs, one per land missing its legal area.
        vv = validareTotalLegalArea()
        If vv(0) = "false" Then
            If TipVal Then
                For i As Int16 = 1 To vv.Length - 1
                    AddError("Avertizare", 1, Mesaj & " (" & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            Else
                For i As Int16 = 1 To vv.Length - 1
                    AddError("Eroare", 0, Mesaj & " (" & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Flags every land whose PARCELLEGALAREA is null, with no other condition.
    ''' </summary>
    Private Function validareTotalLegalArea() As String()
        '10766 Daca exista proprietate catre construita, atunci imobilul trebuie sa aibe completata suprafata legala
        Dim vv(0) As String
        vv(0) = "true"

        For Each drLand As DataRow In _cgfile.Land
            If IsDBNull(drLand("PARCELLEGALAREA")) Then
                ReDim Preserve vv(UBound(vv) + 1)
                vv(0) = "false"
                vv(UBound(vv)) = drLand("LANDID")

            End If
        Next

        Return vv
    End Function
    Public Sub ERR26() '	10930	Suprafata legala a corpului principal in Imobil trebuie sa fie egala cu suma suprafetelor legale ale parcelelor
        Dim TipVal As Boolean = fValidariCp.Validari.Select("CodValidare='ERR26'")(0).Item("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR26'")(0).Item("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR26'")(0).Item("Sugestie")
        Dim vv As String()

        ' validareProcentTotalLegalArea flags lands whose measured area exceeds the legal area by
        ' more than the configured percentage.
        vv = validareProcentTotalLegalArea()
        If vv(0) = "false" Then
            If TipVal Then
                For i As Int16 = 1 To vv.Length - 1
                    ' Replace swaps every "5" character in the message for DiferentaMaxima, so any
                    ' other 5 in the configured text is replaced too.
                    AddError("Avertizare", 1, Replace(Mesaj, 5, fValidariCp.DiferenteSuprafete(0).DiferentaMaxima) & " (" & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            Else
                For i As Int16 = 1 To vv.Length - 1
                    AddError("Eroare", 0, Replace(Mesaj, 5, fValidariCp.DiferenteSuprafete(0).DiferentaMaxima) & " (" & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lands with a null PARCELLEGALAREA are skipped here; ERR25 reports those.
    ''' </summary>
    Private Function validareProcentTotalLegalArea() As String()
        ' 10930	Suprafata legala a corpului principal in Imobil trebuie sa fie egala cu suma suprafetelor legale ale parcelelor    

        Dim vv(0) As String
        vv(0) = "true"

        For Each dr As DataRow In _cgfile.Land
            ' A local declared inside the loop keeps its value between iterations in VB, which is
            ' why it is reset to 0 before each sum.
            Dim ppconsuplu As Double
            If IsDBNull(dr("PARCELLEGALAREA")) Then
            Else
                ' For an existing land (ISNEW false) the measured area is the sum of its parcels'
                ' non-null MEASUREDAREA. For a new land the land's own MEASUREDAREA is used
                ' directly in the ElseIf.
                If Not dr("ISNEW") Then

                    ppconsuplu = 0
                    For Each drParcela As DataRow In _cgfile.Parcel.Select("LANDID=" & dr("LANDID"))
                        If Not CType(drParcela, CGXML.ParcelRow).IsMEASUREDAREANull Then ppconsuplu += drParcela("MEASUREDAREA")
                    Next
                    ' Only an excess is flagged, with tolerance DiferentaMaxima percent of the
                    ' legal area. For legal 1000 and a maximum of 5, the limit is 50: a measured
                    ' 1060 (difference 60) is flagged, but 940 (difference -60) is not.
                    If (ppconsuplu - dr("PARCELLEGALAREA")) > (fValidariCp.DiferenteSuprafete(0).DiferentaMaxima / 100) * dr("PARCELLEGALAREA") Then
                        ReDim Preserve vv(UBound(vv) + 1)
                        vv(0) = "false"
                        vv(UBound(vv)) = dr("LANDID")
                    End If
                ElseIf (dr("MEASUREDAREA") - dr("PARCELLEGALAREA")) > (fValidariCp.DiferenteSuprafete(0).DiferentaMaxima / 100) * dr("PARCELLEGALAREA") Then
                    ReDim Preserve vv(UBound(vv) + 1)
                    vv(0) = "false"
                    vv(UBound(vv)) = dr("LANDID")
                End If


            End If
        Next

        Return vv
    End Function

    Public Sub ERR27() '10931	Suprafata construita masurata a cladirilor trebuie sa fie egala cu suma supafetelor construite masurate din cladirile care surprind corpurile cladiri
        Dim TipVal As Boolean = fValidariCp.Validari.Select("CodValidare='ERR27'")(0).Item("TipValidare")
        Dim Mesaj As String = fValidariCp.Validari.Select("CodValidare='ERR27'")(0).Item("Mesaj")
        Dim Sugestie As String = fValidariCp.Validari.Select("CodValidare='ERR27'")(0).Item("Sugestie")
        Dim vv As String()

        ' Single-LANDID report, fed by validareCladiriLegalArea and read one entry per loop step.
        vv = validareCladiriLegalArea()
        If vv(0) = "false" Then
            If TipVal Then
                For i As Int16 = 1 To vv.Length - 1
                    AddError("Avertizare", 1, Mesaj & " (" & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            Else
                For i As Int16 = 1 To vv.Length - 1
                    AddError("Eroare", 0, Mesaj & " (" & ExtractImmNamefromList(Int(vv(i))) & ")", Sugestie)
                Next
            End If
        End If
    End Sub


End Class
