Public Enum eActionState
    DoNothing
    DoClose
End Enum

Module Prozesse

    ''' <summary>
    ''' Sucht die laufenden Prozesse des Programms (Name ohne ".exe") und beendet sie mit DoClose.
    ''' Mit Warten kehrt die Funktion erst zurück, wenn jeder beendete Prozess verschwunden ist.
    ''' Gibt zurück, ob einer lief.
    ''' </summary>
    Function IsAppRunning(ByVal Programm As String, ByVal Warten As Boolean, ByVal Aktion As eActionState) As Boolean
        Dim Läufe() As Process = Process.GetProcessesByName(System.IO.Path.GetFileNameWithoutExtension(Programm))
        If Aktion = eActionState.DoClose Then
            For Each Lauf As Process In Läufe
                Lauf.Kill()
                If Warten Then Lauf.WaitForExit()
            Next
        End If
        Return Läufe.Length > 0
    End Function

End Module
