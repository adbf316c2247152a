' Platzhalter (Stand-in) für die COM-Bibliothek "Windows Script Host Object Model"
' (IWshRuntimeLibrary), die es außerhalb von Windows nicht gibt. Er enthält nur, was MediDate
' aufruft. Eine Verknüpfung wird nicht als Windows-.lnk geschrieben, sondern als Textdatei mit
' einer Zeile je Eigenschaft.
Imports System.IO

Namespace IWshRuntimeLibrary

    Public Interface WshShell
        Function CreateShortcut(ByVal PathLink As String) As Object
    End Interface

    Public Class WshShellClass
        Implements WshShell

        Public Function CreateShortcut(ByVal PathLink As String) As Object Implements WshShell.CreateShortcut
            Return New WshShortcut(PathLink)
        End Function
    End Class

    Public Class WshShortcut
        Public TargetPath As String
        Public Arguments As String
        Public Description As String
        Public WindowStyle As Integer
        Public IconLocation As String
        Private ReadOnly Pfad As String

        Public Sub New(ByVal PathLink As String)
            Pfad = PathLink
        End Sub

        Public Sub Save()
            File.WriteAllLines(Pfad, New String() {"TargetPath=" & TargetPath, "Arguments=" & Arguments, _
                "Description=" & Description, "WindowStyle=" & WindowStyle, "IconLocation=" & IconLocation})
        End Sub
    End Class

End Namespace
