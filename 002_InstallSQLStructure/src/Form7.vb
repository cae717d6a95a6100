Imports VB = Microsoft.VisualBasic
''' <summary>
''' Last configuration step. It writes Form1.SqlConnectionString into two companion config files,
''' then opens Form8.
''' </summary>
Public Class Form7

    Dim OK_Press As Boolean = False
    ''' <summary>
    ''' Both paths are resolved against the current working directory when the form is created.
    ''' </summary>
    Dim Fname1 As String = System.Environment.CurrentDirectory & "\Reminder.exe.config"
    Dim Fname2 As String = System.Environment.CurrentDirectory & "\ProjectExplorer.exe.config"

    Private Sub Form7_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If OK_Press Then
            ' В файлах конфигурации *.config (XML-формат) может быть только ОДНА строка коннекта,
            ' хотя их структура позволяет. Но в Reminder нет и этого. Проще переписать
            ' чтоб набитые строки коннекта не траились...

            Try
                Dim XMLDocument1 As New Xml.XmlDocument
                ' With no resolver, Load does not fetch any external DTD or entity the file refers
                ' to.
                XMLDocument1.XmlResolver = Nothing
                XMLDocument1.Load(Fname1)
                ' Only the first matching setting value is written. It is assigned as InnerText, so
                ' the string is escaped rather than parsed as markup.
                XMLDocument1.SelectSingleNode("/configuration/applicationSettings/Reminder.My.MySettings/setting/value").InnerText = Form1.SqlConnectionString
                ' The setting name is read back only for the report message.
                Dim S1 As String = XMLDocument1.SelectSingleNode("/configuration/applicationSettings/Reminder.My.MySettings/setting/value").ParentNode.Attributes("name").InnerText
                XMLDocument1.Save(Fname1)


                ' Loading the second file replaces the whole document, so one XmlDocument serves
                ' both files.
                XMLDocument1.Load(Fname2)
                ' Only the first add entry is changed; any other connection strings stay as they
                ' are, as the message below says.
                XMLDocument1.SelectSingleNode("/configuration/connectionStrings/add").Attributes("connectionString").Value = Form1.SqlConnectionString
                Dim S2 As String = XMLDocument1.SelectSingleNode("/configuration/connectionStrings/add").Attributes("name").Value
                XMLDocument1.Save(Fname2)

                MsgBox("Строки коннекта к SQL: " & vbCrLf & vbCrLf & _
                       "<" & S1 & ">" & " в файле конфигурации" & vbCrLf & Fname1 & vbCrLf & vbCrLf & _
                       "и" & vbCrLf & vbCrLf & _
                       "<" & S2 & ">" & " в файле конфигурации" & vbCrLf & Fname2 & vbCrLf & vbCrLf & _
                       "модифицированы." & vbCrLf & vbCrLf & _
                       "(*)Примечание. ProjectExplorer позволяет держать базы во МНОЖЕСТВЕ SQL-серверов, переключение" & vbCrLf & _
                       "между которыми можно производить из контекстного меню пунктом <Reconnect>." & vbCrLf & _
                       "Сейчас была настроена лишь одна строка коннекта, остальные строки коннекта установите сами." & vbCrLf & _
                       "Также поддерживаются шифрованные строки коннекта - за этим модулем обратитесь к автору" & vbCrLf & _
                       "author@mail.example.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Мастер настройки ProjectExplorer")
            Catch Ex As Exception
                ' A file that cannot be read, parsed, found in its setting or written ends here. If
                ' the first file was already saved before the failure, it keeps the new string.
                MsgBox("Не удалось вписать строки коннекта к SQL-серверу:" & vbCrLf & _
                       "(" & Form1.SqlConnectionString & ")" & vbCrLf & _
                       "в указанные конфигурационные файлы:" & vbCrLf & _
                       Fname1 & vbCrLf & _
                       Fname2 & vbCrLf & _
                       "Найдите указанные конфигурационные файлы и впишите строки коннекта вручную.", _
                       MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Мастер настройки ProjectExplorer")
            End Try

            ' Form8 opens whether or not the files were written.
            Dim T As New Form8
            T.Show()
        Else
            Form1.Visible = True
            Form1.AbortMaster = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OK_Press = True
        Me.Close()
    End Sub
End Class
