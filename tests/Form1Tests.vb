' Tests of Form1 as the program builds it, one for each thing a user does with it. All but the first need the SQL Server
' stand-in and the hosts entry for the five server names; the README's test command sets up both.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New CS_PackingCard.Form1()
    ' The text of the message box that the last click showed, if it showed one.
    Private message As String

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing changes Application.OpenForms, so the list is copied first. This closes every
        ' form the test left open: the main form, previews and message boxes.
        For Each open In Application.OpenForms.Cast(Of Form)().ToList()
            open.Close()
        Next
    End Sub

    Private Function Find(name As String) As Object
        ' The search goes into nested controls, and the first match is taken. It returns Object so
        ' that callers can use members such as SelectedIndex and PerformClick through late
        ' binding.
        Return form.Controls.Find(name, True)(0)
    End Function

    ' Types into the boxes and presses the button; a message box that it shows is read and closed, as a user would.
    Private Sub Click(button As String, ParamArray boxes As String())
        ' The boxes come as name/text pairs, so an odd count would read past the end of the array.
        For i = 0 To boxes.Length - 1 Step 2
            Find(boxes(i)).Text = boxes(i + 1)
        Next
        ' PerformClick does not return while a modal box is open. This timer keeps firing during
        ' that wait and closes the box so the click can finish.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                        ' The box's text is read from its non-public field
                                        ' msgbox_text. The message field keeps the last value it
                                        ' was given.
                                        message = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Find(button).PerformClick()
        ' The timer is stopped so it cannot close a window that opens after this click.
        closer.Stop()
    End Sub

    ' Clicks as above and returns the cards of the preview that opens, each as its labels' texts.
    Private Function Preview(button As String, ParamArray boxes As String()) As List(Of String())
        Click(button, boxes)
        ' A preview is expected to open without a message box.
        Assert.Null(message)
        ' The preview is taken to be the newest open form.
        Dim window = Application.OpenForms.Cast(Of Form)().Last()
        Assert.Equal("Preview", window.Text)
        ' The preview's first control holds the cards. Each card's child controls are read in
        ' order as label texts.
        Return window.Controls(0).Controls.Cast(Of Control)().Select(Function(card) card.Controls.Cast(Of Control)().Select(Function(label) label.Text).ToArray()).ToList()
    End Function

    Private Shared Function Cards(caption As String, ParamArray rows As String()) As List(Of String())
        ' Each row is split on spaces and prefixed with the caption. For example, "P0002 NV-001
        ' N1" becomes {"Packing Card", "P0002", "NV-001", "N1"}.
        Return rows.Select(Function(row) {caption}.Concat(row.Split(" "c)).ToArray()).ToList()
    End Function

    <Fact>
    Public Sub StartShowsTitleTabsAndBranchesWithTheFirstSelected()
        Assert.Equal("ZALVETIA Packing Card", form.Text)
        Assert.Equal({"Packing Card", "Mother Coil Card"}, CType(Find("XtraTabControl1"), TabControl).TabPages.Cast(Of TabPage)().Select(Function(page) page.Text))
        Assert.Equal({"สำโรง", "นวนคร", "Branch", "Blanking", "Blanking2"}, CType(Find("RdoBranch"), Control).Controls.Cast(Of Control)().Select(Function(item) item.Text))
        Assert.Equal(0, Find("RdoBranch").SelectedIndex)
    End Sub

    <Fact>
    Public Sub AnotherBranchReadsItsOwnCatalog()
        ' Index 1 is the second branch listed at start.
        Find("RdoBranch").SelectedIndex = 1
        Assert.Equal(Cards("Packing Card", "P0002 NV-001 N1", "P0003 NV-001 N1", "P0004 NV-002 N1"), Preview("BtnPreviewPackNo", "TbxPackNoFrom", "P0002", "TbxPackNoTo", "P0004"))
    End Sub

    <Fact>
    Public Sub StandardPackingCardsOfAPackNoRangeBothEndsIncluded()
        ' The spaces around P0002 still give P0002 as the first card.
        Assert.Equal(Cards("Packing Card", "P0002 SR-001 A1", "P0003 SR-002 A1", "P0004 SR-002 A1"), Preview("BtnPreviewPackNo", "TbxPackNoFrom", " P0002 ", "TbxPackNoTo", "P0004"))
    End Sub

    <Fact>
    Public Sub SmallCoilPackingCardsOfAPackNoRangeOnA170x40Page()
        ' The range P0004 to P0009 yields only the two pack numbers the catalog has.
        Assert.Equal(Cards("Packing Card", "P0004 SR-002 A1", "P0005 SR-003 A2"), Preview("BtnPreviewPackNoMini", "TbxPackNoFrom", "P0004", "TbxPackNoTo", "P0009"))
        Assert.Equal(669, Application.OpenForms.Cast(Of Form)().Last().Controls(0).Controls(0).Width)
    End Sub

    <Fact>
    Public Sub StandardPackingCardsOfAnSTArea()
        Assert.Equal(Cards("Packing Card", "P0001 SR-001 A1", "P0002 SR-001 A1", "P0003 SR-002 A1", "P0004 SR-002 A1"), Preview("BtnPreviewPackNo2", "TbxPackSTArea", "A1"))
    End Sub

    <Fact>
    Public Sub SmallCoilPackingCardsOfAnSTArea()
        Assert.Equal(Cards("Packing Card", "P0001 SR-001 A1", "P0002 SR-001 A1", "P0003 SR-002 A1", "P0004 SR-002 A1"), Preview("BtnPreviewPackNoMini2", "TbxPackSTArea", "A1"))
        Assert.Equal(669, Application.OpenForms.Cast(Of Form)().Last().Controls(0).Controls(0).Width)
    End Sub

    <Fact>
    Public Sub MotherCoilCardsOfAnMCNoRange()
        CType(Find("XtraTabControl1"), TabControl).SelectedIndex = 1
        ' The bounds compare as text, so SR-004 falls inside the range, because "0" sorts before
        ' "9".
        Assert.Equal(Cards("Mother Coil Card", "SR-002 A1", "SR-003 A2", "SR-004 A3"), Preview("BtnPreviewMatNo", "TbxMatNoFrom", "SR-002", "TbxMatNoTo", "SR-9"))
    End Sub

    <Fact>
    Public Sub MotherCoilCardsOfAnSTArea()
        CType(Find("XtraTabControl1"), TabControl).SelectedIndex = 1
        Assert.Equal(Cards("Mother Coil Card", "SR-001 A1", "SR-002 A1"), Preview("BtnPreviewMatNo2", "TbxMatSTArea", "A1"))
    End Sub

    <Fact>
    Public Sub ABranchWithoutItsDatabaseShowsTheLoginError()
        Dim catalog = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "SqlServer", "data", "CSMetal_BOI.xml")
        ' Moving the catalog file aside makes the database impossible to open. The Finally block
        ' restores it even when the assertion fails.
        File.Move(catalog, catalog & ".away")
        Try
            ' Index 4 is Blanking2, whose database is CSMetal_BOI.
            Find("RdoBranch").SelectedIndex = 4
            Click("BtnPreviewPackNo2", "TbxPackSTArea", "A1")
            Assert.StartsWith("Cannot open database ""CSMetal_BOI""", message)
        Finally
            File.Move(catalog & ".away", catalog)
        End Try
    End Sub
End Class
