' Attaches a handler to the Reset_Phrase table's row-changing event; the handler currently takes
' no action.
Partial Class ProCalDataSet
    Partial Class Reset_PhraseDataTable

        ''' <summary>
        ''' Raised before each row change is committed, so an exception thrown here would reject the
        ''' change.
        ''' </summary>
        Private Sub Reset_PhraseDataTable_Reset_PhraseRowChanging(sender As Object, e As Reset_PhraseRowChangeEvent) Handles Me.Reset_PhraseRowChanging

        End Sub

    End Class

End Class
