' Stand-in for the program's hidden string table: it gives the placeholder "hidden_" & id for every id and never the
' real text, which stays hidden (see README). The other lookups of the same kind route here.
Imports System.Runtime.CompilerServices

Namespace App

    Friend Module StringResources
        Public Function GetString(id As Integer) As String
            Return "hidden_" & id
        End Function
    End Module

    Friend Module StringResourcesExtensions
        <Extension()>
        Public Function ToS(id As Integer) As String
            Return StringResources.GetString(id)
        End Function
    End Module

    Friend Module lang
        Public Function tr(id As Integer) As String
            Return StringResources.GetString(id)
        End Function
    End Module

End Namespace
