Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Answers each message box and common dialog that the code under test shows on this thread:
''' message boxes with the next of Answers or else Answer (their texts are kept), file dialogs with
''' the next of Files, the other dialogs with their OK button (Cancel when the next of Answers is
''' Cancel), and the program's own dialogs by the test's action for
''' their type (run from the message loop, so that the dialogs they open are answered too). Its
''' timer ticks inside the dialog's own modal loop.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Files As New Queue(Of String)
    Public ReadOnly Actions As New Dictionary(Of Type, Action(Of Form))
    Private WithEvents Timer As New Timer With {.Interval = 50}
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Public Sub New()
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not f.Visible Then Continue For
            Dim act As Action(Of Form) = Nothing
            If Actions.TryGetValue(f.GetType, act) Then
                Actions.Remove(f.GetType)
                f.BeginInvoke(act, f)
            ElseIf f.GetType.Name = "MessageBoxForm" Then
                Texts.Add(CStr(f.GetType.GetField("msgbox_text", Hidden).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue, Answer)
            ElseIf f.GetType.Name = "DialogForm" Then
                Dim owner As Object = f.GetType.GetField("owner", Hidden).GetValue(f)
                If TypeOf owner Is FileDialog Then Field(Of ComboBox)(owner, "fileNameComboBox").Text = Files.Dequeue
                Dim cancel = Answers.Count > 0 AndAlso Answers.Dequeue = DialogResult.Cancel
                For Each name In If(cancel, {"cancelButton", "cancel_button"}, {"okButton", "openSaveButton", "accept_button"})
                    Dim button = Field(Of Button)(owner, name)
                    If button IsNot Nothing Then button.PerformClick() : Exit For
                Next
            End If
        Next
    End Sub

    ''' <summary>The dialog's own field, declared on its type or a base type; Nothing if none.</summary>
    Private Shared Function Field(Of T As Class)(owner As Object, name As String) As T
        Dim type = owner.GetType
        While type IsNot Nothing
            Dim info = type.GetField(name, Hidden)
            If info IsNot Nothing Then Return CType(info.GetValue(owner), T)
            type = type.BaseType
        End While
        Return Nothing
    End Function

    ''' <summary>Disposes the forms that a test left open.</summary>
    Public Shared Sub CloseAll()
        For Each f In Application.OpenForms.Cast(Of Form).ToList
            f.Dispose()
        Next
    End Sub

    Public Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub
End Class
