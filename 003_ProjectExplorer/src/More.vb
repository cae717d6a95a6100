Public Class More
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal RowID As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        CurRow = RowID
        'Add any initialization after the InitializeComponent() call

    End Sub

    Public CurRow As Integer
    Private PRM1 As New SqlClient.SqlParameter
    Dim ZipFile As String
    Private Shared DesignTimeCaption As String = ""


    Private Sub GroupBox1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox1.Resize
        Dim GR As System.Windows.Forms.GroupBox = sender
        txComment.Width = GR.ClientSize.Width - 20
        txURL.Width = GR.ClientSize.Width - 71
        btUrl.Left = txURL.Left + txURL.Width
        btComment.Left = btUrl.Left
        txAttach.Width = GR.ClientSize.Width - 220
        btAttach.Left = txAttach.Left + txAttach.Width
        btAttachDir.Left = btAttach.Left + btAttach.Width
        btOK.Left = GR.ClientSize.Width - 90
        txComment.Height = GR.ClientSize.Height - 90
        btComment.Top = GR.ClientSize.Height - 90
        lbURl.Top = GR.ClientSize.Height - 60
        txURL.Top = lbURl.Top
        btUrl.Top = lbURl.Top
        btOK.Top = GR.ClientSize.Height - 30
        btAttach.Top = btOK.Top
        btAttachDir.Top = btOK.Top
        txAttach.Top = btOK.Top
        lbAttach.Top = btOK.Top + 5
    End Sub

    Private Sub More_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txComment.Focus()
    End Sub

    Private Sub More_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SqlConnection1.ConnectionString = frMain.CurrentConnectionString ' Тут строка подключения доступна из любой точки подключения
        SqlConnection1.Open()
        If DesignTimeCaption = "" Then
            DesignTimeCaption = Me.Text
        End If
        Me.Text = DesignTimeCaption & " (" & SqlConnection1.DataSource & "-" & SqlConnection1.Database & ")"

        ' получаем полный текст уже завёрнутого сценария
        SqlCommand2.CommandText = "select CreateSignature,CreateDate,TesterDirectComment from PJ_Error where i=" & CurRow.ToString
        Dim R As SqlClient.SqlDataReader = SqlCommand2.ExecuteReader
        R.Read()
        RichAppend(txMore, R.GetString(0) & " (" & R.GetSqlDateTime(1).ToString & ") :" & vbCrLf, FontStyle.Bold) ' Подпись и Дата первого коментапия
        RichAppend(txMore, R.GetString(2) & vbCrLf, FontStyle.Regular) ' Собственно текст первого коментапия
        R.Close()
        SqlConnection1.Close()

        ' Получаем добавленный пользователем "подробный" комментарий к такой-же ошибке
        PJ_CommentTA1.Connection.ConnectionString = frMain.CurrentConnectionString
        PJ_CommentTA1.Fill(PJ_DS1.PJ_Comment, CurRow)
        Dim I As Integer
        For I = 0 To PJ_DS1.PJ_Comment.Rows.Count - 1
            RichAppend(txMore, PJ_DS1.PJ_Comment(I).PrgSignature & " (" & PJ_DS1.PJ_Comment(I).PrgDate & ") :" & vbCrLf, FontStyle.Bold)
            RichAppend(txMore, PJ_DS1.PJ_Comment(I).PrgDirectComment & vbCrLf, FontStyle.Regular)
            RichAppend(txMore, PJ_DS1.PJ_Comment(I).PrgURLComment & vbCrLf, FontStyle.Underline)
            RichAppend(txMore, PJ_DS1.PJ_Comment(I).AttachName & vbCrLf, FontStyle.Underline)
        Next
        SqlCommand1.Parameters.Add(PRM1)
    End Sub
    Private Sub RichAppend(ByVal Rich As System.Windows.Forms.RichTextBox, ByVal Str1 As String, ByVal FntStyle As System.Drawing.FontStyle)
        Dim StrPos As Integer = txMore.TextLength
        Dim StrLEn As Integer = Str1.Length
        txMore.AppendText(Str1)
        ' The appended text is selected before its font is read: Mono's RichTextBox has no font
        ' for the empty selection at the end of its text.
        txMore.Select(StrPos, StrLEn)
        Dim SavedFont As Font = txMore.SelectionFont
        Dim ChangedFont As New System.Drawing.Font(SavedFont, FntStyle)
        txMore.SelectionFont = ChangedFont
    End Sub

    Private Sub More_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If txComment.TextLength > 0 Or txURL.TextLength > 0 Or txAttach.TextLength > 0 Then
            Dim I As Integer = MsgBox("Сохранить введенное в базу?", MsgBoxStyle.YesNo)
            If I = MsgBoxResult.Yes Then
                btOK_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub btUrl_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btUrl.Click
        txURL.Text = Clipboard.GetText
    End Sub

    Private Sub btComment_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btComment.Click
        txComment.Text &= Clipboard.GetText
    End Sub

    Private Sub txMore_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txMore.DoubleClick
        Dim PT As Point = New Point(CType(e, System.Windows.Forms.MouseEventArgs).X, CType(e, System.Windows.Forms.MouseEventArgs).Y) ' Координаты щелчка
        Dim ClickLineNumber As Integer = txMore.GetLineFromCharIndex(txMore.GetCharIndexFromPosition(PT)) ' Номер строки, в которой был произведён щелчок
        ' Во многих версиях Framework среагировать на клик в самом конце последней строки не удаётся - не проверяя выделение текста
        ' Последняя строка при этом сдвигается вниз, и в этой строке выделяется пустота
        ' Чтобы среагировать на щелчок в таком случае - приходится брать фактический путь к файлу из предыдущей строки
        Dim LastLine As String = txMore.Lines(ClickLineNumber)
        Dim PrevLine As String = If(ClickLineNumber > 0, txMore.Lines(ClickLineNumber - 1), "")
        If LastLine = "" And PrevLine = "" Then
            MsgBox("Непонятный баг выделения пустой строки." & vbCrLf & _
                "CharIndexFromPosition=" & txMore.GetCharIndexFromPosition(PT) & vbCrLf & _
                "ClickLineNumber=" & ClickLineNumber & vbCrLf & _
                "Lines(" & ClickLineNumber - 1 & ")=" & txMore.Lines(ClickLineNumber - 1) & vbCrLf & _
                "Lines(" & ClickLineNumber & ")=" & txMore.Lines(ClickLineNumber) & vbCrLf & _
                "Lines(" & ClickLineNumber + 1 & ")=" & txMore.Lines(ClickLineNumber + 1) & vbCrLf, MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim AttachFile As String
        If PrevLine = "" And LastLine <> "" Then
            AttachFile = LastLine
        ElseIf PrevLine <> "" And LastLine = "" Then
            AttachFile = PrevLine
        Else
            Dim X As Integer = MsgBox("Непонятный баг выделения имени открываемого файла." & vbCrLf & _
                "Для выбора открываемого файла из верхней строки - нажмите YES," & vbCrLf & _
                "нижней стоки - нажмите NO" & vbCrLf & vbCrLf & txMore.Lines(ClickLineNumber - 1) & vbCrLf & txMore.Lines(ClickLineNumber), MsgBoxStyle.YesNo)
            If X = vbYes Then
                AttachFile = PrevLine
            Else
                AttachFile = LastLine
            End If
        End If
        ' Подчёркнутая строка содержит URL или имя вложения
        If txMore.SelectionFont.Underline Then
            If InStr(AttachFile, ".com", CompareMethod.Text) > 0 Or InStr(AttachFile, ".ru", CompareMethod.Text) > 0 Or InStr(AttachFile, ".net", CompareMethod.Text) > 0 Then
                ' Это строка с URL. Выполняем переход по URL
                Process.Start("C:\Program Files\Internet Explorer\Iexplore.exe", AttachFile)
            Else ' Это строка с вложением. Пытаемся получить из предшествующего заголовка данные о файле
                For I As Integer = ClickLineNumber To 0 Step -1
                    Dim FirstCharIndex As Integer = txMore.GetFirstCharIndexFromLine(I) ' Номер первого символа выделяемой строки
                    ' Mono refuses the negative length that an empty line gives here.
                    txMore.Select(FirstCharIndex, Math.Max(txMore.Lines(I).Length - 1, 0))
                    If txMore.SelectionFont.Bold Then ' Это строка с данными о типе и времени внесения вложения - пробуем распарсить её
                        Dim Data As String
                        Try
                            Data = txMore.Lines(I)
                        Catch ex As Exception
                            MsgBox("Непонятный баг парсинга заголовка." & vbCrLf & _
                            "CharIndexFromPosition=" & txMore.GetCharIndexFromPosition(PT) & vbCrLf & _
                            "ClickLineNumber=" & ClickLineNumber & vbCrLf & _
                            "FirstCharIndexFromLine=" & FirstCharIndex, MsgBoxStyle.Information)
                        End Try
                        If Data.Length > 20 Then ' Если по паттерну заголовок не влезает в 20 символов - значит это другая строка
                            Dim DelimeterPosition As Integer = InStr(Data, " ")
                            If DelimeterPosition > 0 Then
                                Dim PrgSignature As String = Mid(Data, 1, DelimeterPosition - 1) ' Подпись добавившего вложение
                                Dim PrgDate As String = Mid(Data, DelimeterPosition + 2, Data.Length - DelimeterPosition - 4) ' Дата добавления вложения
                                Dim PrgDateD As Date
                                Try
                                    PrgDateD = Date.Parse(PrgDate)
                                Catch ex As Exception
                                    MsgBox("Непонятный баг парсинга заголовка." & vbCrLf & _
                                    "Запись внесена - <" & PrgSignature & ">, дата внесения - <" & PrgDate & ">." & vbCrLf & _
                                    "CharIndexFromPosition=" & txMore.GetCharIndexFromPosition(PT) & vbCrLf & _
                                    "ClickLineNumber=" & ClickLineNumber & vbCrLf & _
                                    "FirstCharIndexFromLine=" & FirstCharIndex, MsgBoxStyle.Information)
                                    Exit Sub
                                End Try
                                ' Выделяем строку, предшествующую строке внесения файла,
                                ' эта строка содержит по существу титл открываемого файла.
                                txMore.Select(txMore.GetFirstCharIndexFromLine(ClickLineNumber - 1), txMore.Lines(ClickLineNumber - 1).Length) ' Номер первого символа строки с титлом файла
                                txMore.ScrollToCaret()
                                SqlConnection1.Open()
                                SqlCommand1.CommandText = "SELECT AttachFile " & _
                                    " FROM PJ_Comment" & _
                                    " WHERE  (ToError = " & CurRow.ToString & ") AND (PrgSignature = @PrgSignature) AND (datediff(s,PrgDate, @PrgDate)=0)"
                                If SqlCommand1.Parameters.Contains("PrgSignature") Then
                                    SqlCommand1.Parameters("PrgSignature").Value = PrgSignature
                                Else
                                    SqlCommand1.Parameters.AddWithValue("PrgSignature", PrgSignature)
                                End If
                                PRM1.ParameterName = "PrgDate"
                                PRM1.DbType = DbType.DateTime
                                PRM1.Value = PrgDateD
                                Dim R As SqlClient.SqlDataReader = SqlCommand1.ExecuteReader
                                If Not R.HasRows Then
                                    MsgBox("Непонятный баг отсутствия записи при запросе: " & vbCrLf & SqlCommand1.CommandText & vbCrLf & "@PrgDate=" & PrgDateD.ToString, MsgBoxStyle.Information)
                                End If
                                If R.Read Then
                                    Dim Data2(1000) As Byte
                                    Dim TempDir As String = System.IO.Path.GetFullPath(System.IO.Path.GetTempPath)
                                    Dim Path As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(TempDir, System.IO.Path.GetFileName(AttachFile)))
                                    If Not String.Equals(System.IO.Path.GetDirectoryName(Path), TempDir.TrimEnd(System.IO.Path.DirectorySeparatorChar), StringComparison.OrdinalIgnoreCase) Then
                                        MsgBox("Недопустимое имя вложения: " & AttachFile, MsgBoxStyle.Information)
                                        R.Close()
                                        SqlConnection1.Close()
                                        Exit Sub
                                    End If
                                    Dim Str2 As New System.IO.FileStream(Path, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.Write, Data2.Length)
                                    Dim ByteCount As Integer
                                    For J As Integer = 0 To Integer.MaxValue
                                        ByteCount = R.GetBytes(0, J * Data2.Length, Data2, 0, Data2.Length)
                                        If ByteCount > 0 Then
                                            Str2.Write(Data2, 0, ByteCount)
                                        Else
                                            Exit For
                                        End If
                                    Next
                                    Str2.Close()
                                    If System.IO.Path.GetExtension(Path) = ".ZIP" Then
                                        Process.Start("C:\Program Files\Internet Explorer\Iexplore.exe", Path)
                                    Else
                                        Try
                                            Process.Start(Path)
                                        Catch EXC As System.ComponentModel.Win32Exception
                                            MsgBox("Нет стандартного приложения для чтения файлов такого типа.")
                                        End Try
                                    End If
                                End If
                                R.Close()
                                SqlConnection1.Close()
                                Exit Sub
                            End If
                        End If
                    End If
                Next I
            End If
        End If
    End Sub

    ' Выбираем прикладываемый к ошибке файл
    Private Sub btAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAttach.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName = "" Then
            Exit Sub
        End If
        If FileLen(OpenFileDialog1.FileName) > 10000000 Then
            MsgBox("Возможна обработка файлов длиной не более 10000000 байт")
        End If
        txAttach.Text = System.IO.Path.GetFileName(OpenFileDialog1.FileName)
        ZipFile = "" ' Выбранный файл заменяет ранее упакованный архив
    End Sub

    ' Пользователь выбрал кнопку Ок - сохраняем введенный "расширенный" комментарий в базе
    ' Комментарий может состоять из текста, URL или имени файла вложения (или всего сразу (или трёх пустых полей :)
    ' В случае имени вложения - само вложение передаём в базу в виде бинарного потока.
    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        If txComment.TextLength > 0 Or txURL.TextLength > 0 Or txAttach.TextLength > 0 Then
            Dim PrgDate As Date = Now ' Одна дата для записи и для заголовка, по которому вложение находится
            If txAttach.TextLength > 0 Then 'загружаем файл во вложение
                'Чтобы вложение было автоматически упаковано из папки в ZIP - должен быть соблюдён набор комплексных условий.
                'Сначала формируется архив - в этом методе выставляются глобальные переменные ZipFile и FolderBrowserDialog1.SelectedPath
                'Потом - уже в этом методе анализируем сформированные данные и заливаем архив во вложение
                If ZipFile <> "" And FolderBrowserDialog1.SelectedPath <> "" And InStr(txAttach.Text, ".zip", CompareMethod.Text) > 0 Then
                    ' Были установлены все необходимые поля для записи - в ZipFile, FolderBrowserDialog1.SelectedPath в FileName
                    ' в FolderBrowserDialog1.SelectedPath - имя последней открывавшейся папки, а в txAttach.Text - имя последнего
                    ' упакованного файла. Совпадение этих имён означает, что после последней упаковки данное вложение не изменялось.
                    Dim S1 As New System.IO.FileStream(ZipFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read, 1000)
                    Dim AttachData(FileLen(ZipFile) - 1) As Byte
                    S1.Read(AttachData, 0, FileLen(ZipFile))
                    S1.Close()
                    PJ_CommentTA1.Insert(CurRow, txURL.Text, txComment.Text, Environment.UserDomainName & "\" & Environment.UserName, PrgDate, AttachData, txAttach.Text)
                Else ' В текушем файловом пути к вложению нет признака ZIP - просто добавляем вложение.
                    Dim S1 As New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read, 1000)
                    Dim AttachData(FileLen(OpenFileDialog1.FileName) - 1) As Byte
                    S1.Read(AttachData, 0, FileLen(OpenFileDialog1.FileName))
                    S1.Close()
                    PJ_CommentTA1.Insert(CurRow, txURL.Text, txComment.Text, Environment.UserDomainName & "\" & Environment.UserName, PrgDate, AttachData, txAttach.Text)
                End If
            Else
                ' Вложения нет - просто добавим текст и адрес.
                PJ_CommentTA1.Insert(CurRow, txURL.Text, txComment.Text, Environment.UserDomainName & "\" & Environment.UserName, PrgDate, Nothing, "")
            End If
            RichAppend(txMore, Environment.UserDomainName & "\" & Environment.UserName & " (" & PrgDate & ") :" & vbCrLf, FontStyle.Bold)
            RichAppend(txMore, txComment.Text & vbCrLf, FontStyle.Regular)
            RichAppend(txMore, txURL.Text & vbCrLf, FontStyle.Underline)
            RichAppend(txMore, txAttach.Text & vbCrLf, FontStyle.Underline)
            txComment.Text = ""
            txURL.Text = ""
            txAttach.Text = ""
            txMore.ScrollToCaret()
        End If
    End Sub

    Private Sub СкопироватьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles СкопироватьToolStripMenuItem.Click
        Clipboard.SetData(DataFormats.Rtf, txMore.Rtf)
    End Sub

    Private Sub btAttachDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAttachDir.Click
        FolderBrowserDialog1.ShowDialog()
        If FolderBrowserDialog1.SelectedPath = "" Then
            Exit Sub
        End If
        ZipFile = Wizards.ZipWizard(FolderBrowserDialog1.SelectedPath)
        FileSystemWatcher1.Path = System.IO.Path.GetDirectoryName(ZipFile)
        FileSystemWatcher1.Filter = System.IO.Path.GetFileName(ZipFile)
        FileSystemWatcher1.NotifyFilter = IO.NotifyFilters.LastAccess
        Application.DoEvents()
    End Sub

    Private Sub FileSystemWatcher1_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Changed
        txAttach.Text = System.IO.Path.GetFileName(FolderBrowserDialog1.SelectedPath) & ".ZIP"


    End Sub
End Class
