' A greeting splash window. On load it plays an embedded sound, clips itself and its OK button to
' ellipses, and loads an embedded picture along with a mirrored copy. Paint fills the form ellipse
' with a gradient, centres the greeting text and draws the two pictures symmetrically, while the
' button paints its own gradient and label. Mouse down, move and up together drag the window
' through the shared FormMoving flag and StartPoint, and clicking the button closes the form.
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.IO
Imports System
Imports System.Drawing


Public Class Hello
    Dim BackContur As New System.Drawing.Drawing2D.GraphicsPath
    Dim FrontContur As New System.Drawing.Drawing2D.GraphicsPath
    ''' <summary>
    ''' Vertical gradient running from above the top edge to far below it, so the form shows only
    ''' part of the colour range.
    ''' </summary>
    Dim Kist As New System.Drawing.Drawing2D.LinearGradientBrush(New System.Drawing.Point(ClientSize.Width / 2, -100), New System.Drawing.Point(ClientSize.Width / 2, 1000), Color.LightCoral, Color.DarkBlue)

    Dim ButtBackContur As New System.Drawing.Drawing2D.GraphicsPath
    ''' <summary>
    ''' Same direction with the colours reversed, so the button contrasts with the form behind it.
    ''' </summary>
    Dim ButtKist As New System.Drawing.Drawing2D.LinearGradientBrush(New System.Drawing.Point(ClientSize.Width / 2, -100), New System.Drawing.Point(ClientSize.Width / 2, 800), Color.DarkBlue, Color.LightCoral)

    Dim GreetingText As String = "Поздравляю!" & vbCrLf & vbCrLf & _
        "Вы запустили программу ProjectExplorer, которая надеюсь немало вам поможет." & vbCrLf & _
        "Есть коннект к SQL-серверу, создана структура, необходимая для работы программы." & vbCrLf & _
        "Начните работу в контекстном меню с добавлением новых иконок, помечающих ваши задачи." & vbCrLf & _
        "В дальнейшем ваши задачи можно будет фильтровать, сортировать, давать к ним развернутые" & vbCrLf & _
        "комментарии. Можно передавать вашим партнерам отдельные файлы и целые каталоги." & vbCrLf & _
        "Можно запланировать напоминания о важных задачах. Ведется учет всех операций." & vbCrLf & _
       "Ссылки, вложенные файлы и каталоги можно открывать щелчками мыши." & vbCrLf & _
       "Подробнее можно узнать в контексной справке, вызываемой по F1." & vbCrLf & _
       "О пожеланиях сообщайте автору на author@mailbox.example"

    Dim ButtFnt As New System.Drawing.Font("Arial", 10, FontStyle.Bold)
    Dim ButtStringAlignment As New System.Drawing.StringFormat

    'объявляет переменные Meta
    Dim MetaF As Image
    Dim Meta1 As Image

    ' Основные переменные...
    Dim FormMoving As Boolean
    Dim StartPoint As Point


    Private Declare Ansi Function PlaySound Lib "WINMM.DLL" Alias "sndPlaySoundA" (ByVal lpszSoundName As String, ByVal uFLags As Integer) As Long

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here instead of with Handles; without this line FormMoving never
        ' becomes True and dragging never starts.
        AddHandler Me.MouseDown, AddressOf Hello_MouseDown
    End Sub

    Private Sub Hello_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Repaints the whole form each time it is activated again.
        Me.Invalidate()
    End Sub

    Private Sub Hello_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Buffer(200000) As Byte
        Dim Stream As System.IO.UnmanagedMemoryStream
        Stream = My.Resources.tada
        ' Only the FnRead bytes actually returned are written to the temporary file, which is then
        ' handed to the player by path.
        Dim FnRead As Integer = Stream.Read(Buffer, 0, Buffer.Length)
        Dim FileName As String = Path.GetTempFileName()
        Dim Destination As New FileStream(FileName, FileMode.Create, FileAccess.Write, FileShare.Write)
        Destination.Write(Buffer, 0, FnRead)
        Destination.Close()
        Erase Buffer
        ' Flag 1 is SND_ASYNC, so the sound plays in the background while loading continues.
        PlaySound(FileName, 1)

        Me.ResizeRedraw = True
        BackContur.AddEllipse(0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
        ' This ellipse is 9 pixels shorter than the clipping ellipse, so Hello_Paint leaves a thin
        ' band at the bottom of the window unfilled by the gradient.
        FrontContur.AddEllipse(0, 0, ClientSize.Width - 1, ClientSize.Height - 10)
        Dim AGraphic As Graphics = Me.CreateGraphics()
        ' Clips the window to the ellipse, so nothing outside it is drawn or receives clicks.
        Region = New Region(BackContur)

        ButtBackContur.AddEllipse(0, 0, Button1.ClientSize.Width - 1, Button1.ClientSize.Height - 1)
        Dim g As Graphics = Button1.CreateGraphics()
        Button1.Region = New Region(ButtBackContur)
        AGraphic.Dispose() : g.Dispose()
        ' With centre alignment on both axes, DrawString treats the given point as the middle of
        ' the text; both paint handlers rely on this.
        ButtStringAlignment.LineAlignment = StringAlignment.Center
        ButtStringAlignment.Alignment = StringAlignment.Center

        Dim ArrayLic As Byte()
        ArrayLic = My.Resources.Zag
        Dim ImageStreamLic As System.IO.Stream = New MemoryStream(ArrayLic)
        MetaF = Image.FromStream(ImageStreamLic)
        ' Image.FromStream has advanced the position, so rewinding lets the Bitmap read the same
        ' bytes from the start. The stream stays open, as GDI+ requires for images loaded from a
        ' stream.
        ImageStreamLic.Position = 0
        Meta1 = New Bitmap(ImageStreamLic)
        ' Flipped horizontally so the second copy mirrors the first.
        Meta1.RotateFlip(RotateFlipType.RotateNoneFlipX)

    End Sub
    Private Sub Hello_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        e.Graphics.FillPath(Kist, FrontContur)
        e.Graphics.DrawString(GreetingText, ButtFnt, Brushes.WhiteSmoke, CSng(ClientSize.Width / 2), CSng(ClientSize.Height / 2 - 10), ButtStringAlignment)


        Dim X2 As Integer = 100
        Dim Y2 As Integer = 40
        Dim RigthImageRect As Integer = 430
        Dim TopImageRect As Integer = 30
        e.Graphics.DrawImage(MetaF, RigthImageRect, TopImageRect, X2, Y2)
        ' Placed as the mirror of the first image about the form's vertical centre: with Width
        ' 1000 the first spans 430 to 530 and this one 470 to 570.
        e.Graphics.DrawImage(Meta1, Me.Width - RigthImageRect - X2, TopImageRect, X2, Y2)

    End Sub
    Private Sub Button1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Button1.Paint
        e.Graphics.FillPath(ButtKist, ButtBackContur)
        e.Graphics.DrawString("OK", ButtFnt, Brushes.WhiteSmoke, CSng(Button1.ClientSize.Width / 2), CSng(Button1.ClientSize.Height / 2), ButtStringAlignment)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The borderless form is dragged by its body: the grab point is kept for Hello_MouseMove.
    ''' </summary>
    Private Sub Hello_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        FormMoving = True
        StartPoint = New Point(e.X, e.Y)
    End Sub
    Private Sub Hello_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        FormMoving = False
    End Sub

    Private Sub Hello_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If FormMoving Then
            Dim p As New Point(e.X, e.Y)
            ' Converts the cursor position to screen coordinates and subtracts the grab point, so
            ' the grabbed spot stays under the cursor: grabbed at (20, 15) with the cursor at
            ' screen (500, 300), the window moves to (480, 285).
            p = Me.PointToScreen(p)
            p.Offset(0 - StartPoint.X, 0 - StartPoint.Y)
            Me.Location = p
        End If
    End Sub

End Class
