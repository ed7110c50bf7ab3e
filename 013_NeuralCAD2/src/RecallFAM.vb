''' <summary>
''' Recall step for the fuzzy associative memory: RecallDA's screen, with its controls and its
''' Browse, Back, Next and Cancel handlers, under its own title.
''' </summary>
Public Class RecallFAM
    Inherits RecallDA

    Public Sub New()
        MyBase.New()
        Me.Name = "RecallFAM"
        Me.Text = "Recall Fuzzy Associative Memory"
    End Sub

End Class
