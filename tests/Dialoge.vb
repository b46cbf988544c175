''' <summary>
''' Answers the modal boxes that a click opens, one answer a box, in the order they come: a
''' button's text presses that button (MsgBox), any other answer is typed into the InputBox's
''' TextBox or the Save As box's empty file name ComboBox, and the box's AcceptButton pressed.
''' </summary>
Public Class Dialoge
    Implements IDisposable
    Private ReadOnly antworten As New Queue(Of String)
    Private ReadOnly beantwortet As New HashSet(Of Form)
    Private WithEvents uhr As New Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray antwort() As String)
        For Each a As String In antwort
            antworten.Enqueue(a)
        Next
        uhr.Start()
    End Sub

    Private Sub uhr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles uhr.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible AndAlso antworten.Count > 0 AndAlso beantwortet.Add(f) Then
                Antworte(f, antworten.Dequeue())
                Exit For
            End If
        Next
    End Sub

    Private Shared Sub Antworte(ByVal f As Form, ByVal antwort As String)
        Dim knopf As Button = Alle(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = antwort)
        If knopf IsNot Nothing Then
            knopf.PerformClick()
            Return
        End If
        Dim feld As Control = Alle(f).OfType(Of TextBox)().FirstOrDefault()
        If feld Is Nothing Then feld = Alle(f).OfType(Of ComboBox)().First(Function(c) c.Text = "")
        feld.Text = antwort
        CType(f.AcceptButton, Button).PerformClick()
    End Sub

    Private Shared Iterator Function Alle(ByVal c As Control) As IEnumerable(Of Control)
        For Each kind As Control In c.Controls
            Yield kind
            For Each enkel As Control In Alle(kind)
                Yield enkel
            Next
        Next
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        uhr.Dispose()
    End Sub
End Class
