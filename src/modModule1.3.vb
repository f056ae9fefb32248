Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Web
Imports System.Web.Mail
Imports System.Runtime.CompilerServices
Imports AudioDjStudio
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Web.SessionState
Imports System.Web.Caching
Imports System.EnterpriseServices
Imports System.Messaging
Imports System.Reflection
Partial Module modModule1

    Partial Class Processor

        Public Shared Function ValidatePath(ByVal PathName As String) As String
            '/////////////////////////////////////////////////////////////////////////////////////
            ' Resolves differences between Myfolder and Myfolder\ as provided values for Add, Save
            ' and as stored in Config files.
            '
            If Right(PathName, 1) <> "\" Then
                ' Only a trailing backslash counts, so an empty path becomes "\" and a path ending
                ' in "/" still gets "\" added.
                Return PathName & "\"
            End If
            Return PathName
        End Function

        Public Shared Function FindInCombo(ByVal Combo As ComboBox, ByVal StringToFind As String) As Integer
            Dim i As Integer

            'Loops through the items in the combo box to find StringToFind.
            '   If found, returns its index. If not found, returns -1

            FindInCombo = -1
            ' Each item is lowercased too before comparing.
            StringToFind = LCase(StringToFind) '    lowercase search for case-insensitive searches
            If Combo.Items.Count > 0 Then
                For i = 0 To Combo.Items.Count - 1
                    If LCase(Combo.Items(i)) = StringToFind Then
                        FindInCombo = i
                        ' Stopping at the first match means duplicates give the lowest index; with
                        ' items "Rock" and "rock", searching "ROCK" returns 0.
                        Exit For
                    End If
                Next
            End If

        End Function

    End Class

    Partial Class User

    End Class

End Module
