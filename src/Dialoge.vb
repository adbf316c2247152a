Module Dialoge

    ''' <summary>
    ''' Bietet in einer Arzt-Auswahl die Namen (Feld 1) der eingetragenen Ärzte an; ein anderer
    ''' Name kann weiterhin eingetippt werden.
    ''' </summary>
    Sub Ärzte_anbieten(ByVal Auswahl As ComboBox)
        Auswahl.Items.Clear()
        For a As Integer = 1 To 20
            If Arzt(a, 1) <> "" Then Auswahl.Items.Add(Arzt(a, 1))
        Next
    End Sub

End Module
