''' <summary>
''' Test helper: answers the modal dialogs that a click opens, in order, from a Timer (a modal
''' dialog under Mono is a Form in Application.OpenForms), and keeps the title of each one.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Titles As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Seen As New List(Of Form)
    Private WithEvents Ticker As New Timer With {.Interval = 300}

    Public Sub New(ParamArray answers() As Action(Of Form))
        For Each a In answers
            Me.Answers.Enqueue(a)
        Next
        Seen.AddRange(Application.OpenForms.Cast(Of Form)())
        Ticker.Start()
    End Sub

    ''' <summary>Types a file name, if one is given, and presses the dialog's accept button.</summary>
    Public Shared Function Accept(Optional fileName As String = Nothing) As Action(Of Form)
        Return Sub(f)
                   If fileName IsNot Nothing Then
                       f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   End If
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso Not Seen.Contains(f) AndAlso Answers.Count > 0 Then
                Seen.Add(f)
                Titles.Add(f.Text)
                Dim answer = Answers.Dequeue()
                ' Answered from the message loop, not inside this tick, so that a dialog the
                ' answer opens in turn is answered too.
                f.BeginInvoke(Sub() answer(f))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub

    ''' <summary>A fresh main form, shown, with the decoder's shared state cleared.</summary>
    Public Shared Function NewForm() As CWBeacon
        CWBeacon.TLMInput = Nothing
        CWBeacon.SaveIP = Nothing
        CWBeacon.Results = Nothing
        CWBeacon.AllResults = Nothing
        Dim f As New CWBeacon()
        f.Show()
        Return f
    End Function
End Class
