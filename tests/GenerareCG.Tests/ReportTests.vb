''' <summary>
''' The annex reports written through iText (iTextSharp.LGPLv2.Core) as PDF and RTF.
''' </summary>
Public Class ReportTests

    ''' <summary>
    ''' Every path of the exports ends in a message box: a timer closes the boxes the action shows
    ''' and keeps their titles.
    ''' </summary>
    Private Shared Function ClosingMessageBoxes(ByVal action As Action) As List(Of String)
        Dim titles As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                       titles.Add(f.Text)
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return titles
    End Function

    Private Shared Function PdfText(ByVal fisier As String) As String
        Using pdf = UglyToad.PdfPig.PdfDocument.Open(fisier)
            Return String.Join(" ", pdf.GetPages().Select(Function(p) String.Join(" ", p.GetWords().Select(Function(w) w.Text))))
        End Using
    End Function

    <Fact>
    Public Sub FisaDeDateWritesPdfAndRtf()
        modMain.GetSettings()
        modMain.ReadNomenclator()
        modMain._cgfile = CgxmlFileTests.ReadFile("Imobil1.CGXML")
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Try
            For Each rtf As Boolean In {False, True}
                Using frm As New frmFisaInterviu
                    frm.Controls.Find("txtSource", True)(0).Text = folder
                    CType(frm.Controls.Find("rbRTF", True)(0), RadioButton).Checked = rtf
                    frm.Show()
                    Assert.Equal({"Export fise interviu"}, ClosingMessageBoxes(AddressOf CType(frm.Controls.Find("btnStart", True)(0), Button).PerformClick))
                End Using
            Next
            For Each text As String In {PdfText(Path.Combine(folder, "1001.pdf")), File.ReadAllText(Path.Combine(folder, "1001.rtf"))}
                Assert.Contains("Popescu V Ion", text)
                Assert.Contains("1800101125788", text)
                Assert.Contains("Tarla: 7", text)
                Assert.Contains("Parcela: 3", text)
                Assert.Contains("345/10.05.2001", text)
                Assert.Contains("Municipiul Cluj-Napoca", text)
            Next
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
