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

    ''' <summary>
    ''' Der erste Platz von 1 bis Anzahl, der nicht Belegt ist; Anzahl + 1, wenn alle belegt sind.
    ''' </summary>
    Function Erster_freier(ByVal Anzahl As Integer, ByVal Belegt As Func(Of Integer, Boolean)) As Integer
        Dim Platz As Integer = 1
        Do While Platz <= Anzahl AndAlso Belegt(Platz)
            Platz += 1
        Loop
        Return Platz
    End Function

End Module
