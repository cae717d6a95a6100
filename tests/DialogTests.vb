Imports System.Windows.Forms
Imports ProjectExplorer
Imports Xunit

''' <summary>The dialogs and menu jobs of the main window, through the program's own classes.</summary>
Public Class DialogTests
    Inherits MainWindowBase

    Private Shared Function TempFolder() As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "pe" & Guid.NewGuid.ToString("N").Substring(0, 8))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function

    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        For i = 1 To 200
            If condition() Then Exit Sub
            Application.DoEvents()
            Threading.Thread.Sleep(25)
        Next
    End Sub

    <Fact>
    Public Sub MoreShowsTheTaskWithItsCommentsAndAddsTextUrlAndAFile()
        AddTask("Printer jams", 1, 1, 1)
        Scalar("INSERT INTO PJ_Comment (ToError, PrgDirectComment, PrgURLComment, PrgSignature, PrgDate, AttachName) VALUES (1, N'seen it', N'', N'DOMAIN\bob', '2024-02-03 04:05:06', N'')")
        Open()
        Dim file = IO.Path.Combine(TempFolder(), "log.bin")
        Dim bytes(5000) As Byte
        Call New Random(3).NextBytes(bytes)
        IO.File.WriteAllBytes(file, bytes)
        Dim form As New More(1)
        form.Show()
        Assert.Contains("Printer jams", form.txMore.Text)
        Assert.Contains("seen it", form.txMore.Text)
        form.txComment.Text = "a fix"
        form.txURL.Text = "http://example.invalid"
        Boxes.Files.Enqueue(file)
        form.btAttach.PerformClick()
        Assert.Equal("log.bin", form.txAttach.Text)
        form.btOK.PerformClick()
        Assert.Equal(bytes, Scalar("SELECT AttachFile FROM PJ_Comment WHERE PrgDirectComment = N'a fix'"))
        Assert.Equal("http://example.invalid", Scalar("SELECT PrgURLComment FROM PJ_Comment WHERE PrgDirectComment = N'a fix'"))
        Assert.Contains("a fix", form.txMore.Text)
        Assert.Equal("", form.txComment.Text)
    End Sub

    <Fact>
    Public Sub MorePacksAFolderAndStoresTheArchive()
        AddTask("Printer jams", 1, 1, 1)
        Open()
        Dim folder = IO.Path.Combine(TempFolder(), "Logs")
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllText(IO.Path.Combine(folder, "a.txt"), "first log")
        Dim form As New More(1)
        form.Show()
        form.FolderBrowserDialog1.SelectedPath = folder
        form.btAttachDir.PerformClick()
        WaitFor(Function() form.txAttach.Text <> "")
        Assert.Equal("Logs.ZIP", form.txAttach.Text)
        form.btOK.PerformClick()
        Dim stored = CType(Scalar("SELECT AttachFile FROM PJ_Comment WHERE AttachName = N'Logs.ZIP'"), Byte())
        Using archive As New IO.Compression.ZipArchive(New IO.MemoryStream(stored))
            Assert.Equal("first log", New IO.StreamReader(archive.GetEntry("a.txt").Open).ReadToEnd)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickOnAnAttachmentBringsTheFileBackIntoTheTempFolder()
        AddTask("Printer jams", 1, 1, 1)
        Open()
        Dim name = "back" & Guid.NewGuid.ToString("N").Substring(0, 6) & ".bin"
        Dim bytes As Byte() = {1, 2, 3, 0, 255}
        Dim comments As New DS_Definition.PJ_DSTableAdapters.PJ_CommentTableAdapter
        comments.Connection.ConnectionString = Db.ConnectionString
        comments.Insert(1, "", "the file", "DOMAIN\ann", New Date(2024, 2, 3, 4, 5, 6, 700), bytes, name)
        Dim form As New More(1)
        form.Show()
        Dim line = Array.IndexOf(form.txMore.Lines, name)
        Dim first = form.txMore.GetFirstCharIndexFromLine(line)
        form.txMore.Select(first, name.Length)
        Dim point = form.txMore.GetPositionFromCharIndex(first + 1)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.txMore, {New MouseEventArgs(MouseButtons.Left, 2, point.X, point.Y + 2, 0)})
        Assert.Equal(bytes, IO.File.ReadAllBytes(IO.Path.Combine(IO.Path.GetTempPath(), name)))
        Assert.Equal({"Нет стандартного приложения для чтения файлов такого типа."}, Boxes.Texts)
    End Sub

    <Fact>
    Public Sub ClosingMoreWithUnsavedInputAsksAndSavesAndCopiesAsRtf()
        AddTask("Printer jams", 1, 1, 1)
        Open()
        Dim form As New More(1)
        form.Show()
        form.СкопироватьToolStripMenuItem.PerformClick()
        Assert.StartsWith("{\rtf", CStr(Clipboard.GetData(DataFormats.Rtf)))
        form.txComment.Text = "typed, not sent"
        form.Close()
        Assert.Equal({"Сохранить введенное в базу?"}, Boxes.Texts)
        Assert.Equal(1, Scalar("SELECT count(*) FROM PJ_Comment WHERE PrgDirectComment = N'typed, not sent'"))
    End Sub
End Class
