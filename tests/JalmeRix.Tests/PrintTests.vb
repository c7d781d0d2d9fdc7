Public Class PrintTests
    <Fact>
    Public Sub StartListPrintsItsPages()
        Dim main As frmMain = StartMain()
        Assert.True(ImportSample(main))
        Dim pages As Integer = 0
        Using closer As New DialogCloser(Function(f)
                                             If TypeOf f Is PrintPreviewDialog Then pages = PreviewPages(main.PrintDocument1).Count
                                             Return DialogResult.OK
                                         End Function)
            ClickOn(main.PrintStartLijstToolStripMenuItem)
        End Using
        Assert.Equal(1, pages)
    End Sub
End Class
