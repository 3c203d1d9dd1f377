' Normalizes a string for table use and supplies a repeatable light-color generator and a
' five-value level enum. Sanitize strips regex matches from the input, uppercases the result,
' applies a fixed chain of substring replacements, then cuts the result to 19 characters.
Imports System.Text.RegularExpressions


Namespace App
Partial Module TableFactory

    ''' <summary>
    ''' A null input throws from Regex.Replace. Every step works on the output of the step before
    ''' it, so the order of steps decides the result.
    ''' </summary>
    Public Function Sanitize(input As String) As String
        Dim helper As New xenix.strings.addon

        ' String.Replace is case-sensitive, so the replacements below only match search strings as
        ' they appear in uppercased text.
        Dim cleaned = Regex.Replace(input, StringResources.GetString(28766), String.Empty).ToUpper()
        Dim result As String = cleaned.ToUpper
        ' Apply replacements
        If result.Contains(StringResources.GetString(28805)) Then
            ' Each replacement works on the text the earlier ones produced, so a later pair can
            ' rewrite text that an earlier pair inserted.
            result = result.Replace(StringResources.GetString(28805), StringResources.GetString(28830))
        End If
        If result.Contains(StringResources.GetString(28833)) Then
            result = result.Replace(StringResources.GetString(28833), StringResources.GetString(28844))
        End If
        If result.Contains(StringResources.GetString(28847)) Then
            result = result.Replace(StringResources.GetString(28847), StringResources.GetString(28876))
        End If
        If result.Contains(StringResources.GetString(28881)) Then
            result = result.Replace(StringResources.GetString(28881), StringResources.GetString(28910))
        End If
        If result.Contains(StringResources.GetString(28915)) Then
            result = result.Replace(StringResources.GetString(28915), StringResources.GetString(28994))
        End If
        If result.Contains(StringResources.GetString(29005)) Then
            ' This pair maps a second search string to the same replacement text used just above.
            result = result.Replace(StringResources.GetString(29005), StringResources.GetString(28994))
        End If
        If result.Contains(StringResources.GetString(29080)) Then
            result = result.Replace(StringResources.GetString(29080), StringResources.GetString(29149))
        End If
        If result.Contains(StringResources.GetString(29156)) Then
            result = result.Replace(StringResources.GetString(29156), StringResources.GetString(29203))
        End If
        If result.Contains(StringResources.GetString(29210)) Then
            result = result.Replace(StringResources.GetString(29210), StringResources.GetString(29235))
        End If
        If result.Contains(StringResources.GetString(29242)) Then
            result = result.Replace(StringResources.GetString(29242), StringResources.GetString(29271))
        End If
        If result.Contains(StringResources.GetString(29276)) Then
            result = result.Replace(StringResources.GetString(29276), StringResources.GetString(29319))
        End If
        If result.Contains(StringResources.GetString(29324)) Then
            result = result.Replace(StringResources.GetString(29324), StringResources.GetString(29347))
        End If

        ' Truncate if needed
        If result.Length > 19 Then
            ' The length cap runs after the replacements, so text they lengthened is also cut; a
            ' 25-character result keeps only its first 19 characters.
            result = result.Substring(0, 19)
        End If

        ' Return the formatted string
        Return result
    End Function

    Public Class RandomColorSource
        Private _random As System.Random

        Public Sub New()
            ' With the fixed seed 2, every instance produces the same color sequence.
            _random = New System.Random(2)
        End Sub

        Public Function NextColor() As Color
            ' Generate random RGB values to create light pastels
            Return Color.FromArgb(255, _random.Next(128) + 127, _random.Next(128) + 127, _random.Next(128) + 127)
        End Function

    End Class


    ''' <summary>
    ''' Each member's numeric value equals the digit in its name.
    ''' </summary>
    Public Enum Level As Integer
        Level0 = 0
        Level1 = 1
        Level2 = 2
        Level3 = 3
        Level4 = 4
    End Enum


End Module
End Namespace
