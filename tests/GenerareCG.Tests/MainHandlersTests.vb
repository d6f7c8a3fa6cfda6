''' <summary>
''' Handlers of the main window, driven on a window that is never shown.
''' </summary>
Public Class MainHandlersTests

    ''' <summary>
    ''' Raises a control's event as a key press or focus change does (OnKeyDown, OnLeave...).
    ''' </summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal metoda As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(metoda, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    Private Shared Function Tasta(ByVal box As TextBox, ByVal cod As Keys, ByVal caracter As Char) As Boolean
        Dim apasare As New KeyPressEventArgs(caracter)
        Raise(box, "OnKeyDown", New KeyEventArgs(cod))
        Raise(box, "OnKeyPress", apasare)
        Return apasare.Handled
    End Function

    <Fact>
    Public Sub LegalAreaBoxesTakeOnlyNumbersIntoTheLand()
        modMain._cgfile = CgxmlFileTests.ReadFile("Imobil1.CGXML")
        Dim land As CGXML.LandRow = modMain._cgfile.Land(0)
        Using frm As New frmMain
            frm.currentlandid = land.LANDID
            Assert.True(Tasta(frm.txtLegalParcelsArea, Keys.A, "a"c))
            Assert.False(Tasta(frm.txtLegalParcelsArea, Keys.D5, "5"c))
            ' A refused key that types nothing (an arrow) does not swallow the next digit.
            Raise(frm.txtLegalBuildingsArea, "OnKeyDown", New KeyEventArgs(Keys.Left))
            Assert.False(Tasta(frm.txtLegalBuildingsArea, Keys.D7, "7"c))

            frm.txtLegalParcelsArea.Text = "512"
            Raise(frm.txtLegalParcelsArea, "OnKeyUp", New KeyEventArgs(Keys.D2))
            Assert.Equal(512.0, land.PARCELLEGALAREA)
            frm.txtLegalParcelsArea.Text = ""
            Raise(frm.txtLegalParcelsArea, "OnKeyUp", New KeyEventArgs(Keys.Back))
            Assert.True(land.IsPARCELLEGALAREANull)
            frm.txtLegalParcelsArea.Text = "9"
            frm.SumParcels()
            Assert.Equal("", frm.txtLegalParcelsArea.Text)

            frm.txtLegalBuildingsArea.Text = "120"
            Raise(frm.txtLegalBuildingsArea, "OnLeave", EventArgs.Empty)
            Assert.Equal(120.0, land.BUILDINGLEGALAREA)
        End Using
    End Sub

    <Fact>
    Public Sub Stereo30PointMovesOntoStereo70()
        modMain.GetSettings()
        Dim setari As Setari = modMain._setari
        ' The shipped parameters carry University Square onto its Stereo 70 value.
        Dim x As Double = 337856.1, y As Double = 556666.937
        setari.Stereo30In70(x, y)
        Assert.Equal(326792.08, x, 3)
        Assert.Equal(587892.944, y, 3)
        ' Without rotation and scale a second point keeps its offset from the first.
        Dim x2 As Double = 338000.0, y2 As Double = 556500.0
        setari.Stereo30In70(x2, y2)
        Assert.Equal(338000.0 - 337856.1, x2 - x, 3)
        Assert.Equal(556500.0 - 556666.937, y2 - y, 3)

        ' Rotation turns north towards east, then the scale applies.
        Dim rotit As New Setari With {.Stereo30TX = 0, .Stereo30TY = 0, .Stereo30Rotatie = 90, .Stereo30Scara = 2}
        Dim nord As Double = 1, est As Double = 0
        rotit.Stereo30In70(nord, est)
        Assert.Equal(0.0, nord, 9)
        Assert.Equal(2.0, est, 9)
    End Sub
End Class
