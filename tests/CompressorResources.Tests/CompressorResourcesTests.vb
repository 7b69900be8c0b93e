Imports Compressor_Resources

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class CompressorResourcesTests

    ''' <summary>
    ''' Runs the tile's Click handler through the protected Control.OnClick, invoked by reflection
    ''' as a real click would reach it, then checks the context menu the handler fills: six items
    ''' with known first and last texts.
    ''' </summary>
    <Fact>
    Public Sub TileClickBuildsItsMenuWithIndexNames()
        Dim frm As New frmCompressorResourcesMain
        frm.Show()
        Try
            ' A user's click reaches the tile's Click handler.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(frm.pbValves, {EventArgs.Empty})
            Dim items = frm.ContextMenuStrip1.Items
            Assert.Equal(6, items.Count)
            Assert.Equal("Poppet Valves", items(0).Text)
            Assert.Equal("Valves for Ariel Compressors", items(5).Text)
            For i As Integer = 0 To items.Count - 1
                ' Each item's Name is its own index as text, "0" to "5".
                Assert.Equal(CStr(i), items(i).Name)
            Next
            ' Closes the menu the click opened before the form itself is closed.
            frm.ContextMenuStrip1.Close()
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SetupFillsTheGridAndCaptionForACategory()
        Dim links As New frmLinks
        links.Setup(9)
        Assert.Equal("Acoustics", links.Text)
        Assert.Equal(3, links.Grid1.Rows.Count)
        Assert.Equal("Dynamic Variable Orifice™ (DVO)", links.Grid1(0, 2).Value)
        ' A click on the column header reaches the grid's CellClick with row -1 and opens nothing.
        GetType(frmLinks).GetMethod("Grid1_CellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(links, {links.Grid1, New DataGridViewCellEventArgs(0, -1)})

        Dim other As New frmLinks
        ' The caption is read before Setup so that the last assertion can show category 10 fills
        ' no rows and leaves the caption as it was.
        Dim caption As String = other.Text
        other.Setup(10)
        Assert.Equal(0, other.Grid1.Rows.Count)
        Assert.Equal(caption, other.Text)
    End Sub

End Class
