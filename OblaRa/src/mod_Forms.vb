''' <summary>
''' Holds program-wide public flags plus helpers that look for open forms by their Tag. The flags
''' are plain module fields that any code can set or read. The helpers scan Application.OpenForms
''' from the first form onward.
''' </summary>
Module mod_Forms

    Public RunMDI As Boolean = False
    Public SokPasID As Long = 0
    Public bUpdateNotaoversikt As Boolean = False
    Public bUpdateTannlegeGridMain As Boolean = False
    Public bUpdateTannlegeGridTann As Boolean = False
    Public bUpdateTimebok As Boolean = False
    Public bUpdateInnbetaling As Boolean = False
    Public bUpdateKontoutskrift As Boolean = False
    Public bUpdateSaldo As Boolean = False

    ''' <summary>
    ''' Exact Tag match; the first hit is selected unless SetActive is False, and the function then
    ''' returns True.
    ''' </summary>
    Public Function CheckIfIsLoaded(ByVal myTag As String, Optional ByVal SetActive As Boolean = True) As Boolean
        Dim i As Integer

        For i = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Tag = myTag Then
                If SetActive Then
                    Application.OpenForms(i).Select()
                End If
                CheckIfIsLoaded = True
                Exit Function
            End If
        Next i
        CheckIfIsLoaded = False

    End Function

    ''' <summary>
    ''' Case-insensitive substring match on Tag that never activates the form it finds.
    ''' </summary>
    Public Function CheckIfIsLoadedWildCard(ByVal myTag As String) As Boolean
        Dim i As Integer

        For i = 0 To Application.OpenForms.Count - 1
            If InStr(Application.OpenForms(i).Tag, myTag, CompareMethod.Text) > 0 Then
                CheckIfIsLoadedWildCard = True
                Exit Function
            End If
        Next i
        CheckIfIsLoadedWildCard = False

    End Function

End Module
