''' <summary>
''' Answers the modal message boxes that frmCMain opens while a test clicks its buttons, and
''' keeps the caption of each box it answered.
''' </summary>
Friend Class MsgBoxAnswerer
    Implements IDisposable

    Private WithEvents ticker As New Timer With {.Interval = 50}
    Private ReadOnly answer As DialogResult
    Public ReadOnly Captions As New List(Of String)

    Public Sub New(ByVal answer As DialogResult)
        Me.answer = answer
        ticker.Start()
    End Sub

    Private Sub ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ticker.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
            Captions.Add(box.Text)
            box.DialogResult = answer
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Dispose()
    End Sub

End Class
