' Holds shared globals and text helpers: the application title, the logging level and evaluation
' flag read elsewhere, a file logger, and routines that split delimited strings, replace tokens
' and cut a path at its last backslash. CThumbnail uses FieldCount and FieldRetrieve to walk a
' semicolon-separated file mask, FieldReplace to fill header and footer placeholders, and
' GetOnlyFilename for picture labels.
Imports Microsoft.VisualBasic.Interaction
Imports Microsoft.VisualBasic
Imports System.IO

Module modGlobal
    Public Const APP_TITLE = "ThumbPrint"

    Public gLoggingLevel As Integer
    Public gEval As Boolean
    ''' <summary>
    ''' Appends only when gLoggingLevel is at least Severity, so at level 0 severities -1 and 0 are
    ''' written and 1 is not. Severity -1 writes a banner with the version and time instead of the
    ''' message.
    ''' </summary>
    Public Sub WriteLog(ByVal Severity As Integer, ByVal strLogString As String)
        Dim LogHandle As Integer
        If gLoggingLevel >= Severity Then
            On Error GoTo Is_Error
            LogHandle = FreeFile()
            'will create if nonexistent
            FileOpen(LogHandle, "C:\ThumbPrintLog.txt", OpenMode.Append, OpenAccess.Write)

            If Severity = -1 Then
                PrintLine(LogHandle, vbNewLine & "--------------------------------------------------------------------------------")
                PrintLine(LogHandle, "ThumbPrint (" & My.Application.Info.Version.ToString & ") Debug Log File - " & Format(Now, "MM/dd/yyyy HH:mm:ss"))
                PrintLine(LogHandle, "--------------------------------------------------------------------------------" & vbNewLine)
            Else
                PrintLine(LogHandle, Format(Now, "MM/dd/yyyy HH:mm:ss") & vbTab & Severity & vbTab & strLogString)
            End If

' This label is reached both by falling through and on error, so the file is closed on either
' path.
Is_Error:
            FileClose(LogHandle)

        End If

    End Sub

    ' Return the number of fields in the input string with a given delimiter.
    Public Function FieldCount(ByVal strIn As String, ByVal token As String) As Integer
        Dim ptr     As Integer
        Dim count   As Integer
        Dim tokLen  As Integer
        Dim tmp     As String

        ' The result counts delimiter occurrences, one fewer than the fields: "a;b;c" gives 2.
        ' Empty input or an empty delimiter gives 0.
        If Len(strIn) = 0 Or Len(token) = 0 Then GoTo InvalidInput

        tmp = strIn
        count = 0
        tokLen = Len(token)  ' what we look for

        ' Look for the delimiter.
        ptr = InStr(tmp, token)
        Do While ptr > 0
            count = count + 1
            ' The search resumes after the whole delimiter, so matches never overlap.
            tmp = Mid$(tmp, ptr + tokLen)
            ptr = InStr(tmp, token)
        Loop


        FieldCount = count
        Exit Function

InvalidInput:

        FieldCount = 0
        Exit Function
    End Function

    ' Return the Nth field from delimited string.
    '
    '   strIn       - Input string
    '   token       - Token to be used as the delimiter
    '   Occurrence  - Nth occurance
    '
    ' Return:
    '   Function returns the field or empty string
    '
    Public Function FieldRetrieve(ByVal strIn As String, ByVal token As String, ByVal _
      Occurrence As Integer) As String
        Dim ptrB    As Integer
        Dim i       As Integer
        Dim PosCom  As Integer
        Dim Field   As String

        If Len(strIn) = 0 Or Len(token) = 0 Or Occurrence <= 0 Then
            Return Nothing
        End If

        PosCom = 0
        ptrB = 0
        Field = Nothing

        ' Finds where the (Occurrence - 1)th delimiter starts. If there are fewer delimiters,
        ' PosCom ends at 0 and Nothing is returned.
        For i = 1 To Occurrence - 1
            PosCom = InStr(PosCom + 1, strIn, token)

            If PosCom = 0 Then
                Exit For
            End If
        Next i

        ' For "a;b;c" and occurrence 2, the loop leaves PosCom = 2, the search from 3 gives ptrB =
        ' 4, and Mid$ takes 1 character from position 3, "b". Occurrence 3 finds no later
        ' delimiter and returns the rest, "c".
        If PosCom > 0 Or Occurrence = 1 Then
            PosCom = PosCom + 1
            ptrB = InStr(PosCom, strIn, token)

            If Occurrence > 1 Then
                ' For a longer delimiter this moves the start past it: "x{A}y" with "{A}" and
                ' occurrence 2 starts at 3 + 3 - 1 = 5, giving "y".
                PosCom = PosCom + Len(token) - 1
            End If

            If ptrB = 0 Then
                Field = Mid$(strIn, PosCom)
            Else
                Field = Mid$(strIn, PosCom, ptrB - PosCom)
            End If
        End If

        Return Field
    End Function


    ' Replace token #1 with token #2
    '
    '   strIn       - Input string
    '   String1     - Token to be replaced
    '   String2     - Replacement text
    '
    ' Return:
    '   Function returns the new string

    Public Function FieldReplace(ByVal strIn As String, ByVal String1 As String, ByVal String2 As String) As String
        Dim ptr     As Integer
        Dim i       As Integer
        Dim Field   As String

        ' Returns Nothing, not the input, when the input is empty, so an empty header template
        ' stays Nothing.
        If Len(strIn) = 0 Or Len(String1) = 0 Then
            Return Nothing
        End If

        Field = Nothing

        ptr = FieldCount(strIn, String1)
        If ptr > 0 Then
            ' Rebuilds the string from the fields around each match, so the replacement text is
            ' never rescanned: "Page {Page num}" with "3" gives "Page " & "3" & "" = "Page 3".
            For i = 1 To ptr
                Field = Field & FieldRetrieve(strIn, String1, i) & String2
                If i = ptr Then
                    Field = Field & FieldRetrieve(strIn, String1, i + 1)
                End If
            Next i
        Else
            Field = strIn
        End If

        Return Field
    End Function

    Public Function GetOnlyFilename(ByVal strFullFilename As String) As String
        Dim i As Integer = Len(strFullFilename)

        While i >= 1
            If Mid$(strFullFilename, i, 1) = "\" Then
                Exit While
            End If

            i = i - 1
        End While

        ' With no backslash, i ends at 0 and the whole string is returned. "C:\pics\a.jpg" gives
        ' "a.jpg".
        Return Mid$(strFullFilename, i + 1)
    End Function

    Public Function GetOnlyFoldername(ByVal strFullFilename As String) As String
        Dim i As Integer = Len(strFullFilename)

        While i >= 1
            If Mid$(strFullFilename, i, 1) = "\" Then
                Exit While
            End If

            i = i - 1
        End While

        ' Keeps the trailing backslash: "C:\pics\a.jpg" gives "C:\pics\", and a name with no
        ' backslash gives an empty string.
        Return Left(strFullFilename, i)
    End Function
End Module
