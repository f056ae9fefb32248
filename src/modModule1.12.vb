Partial Module modModule1

    ''' <summary>
    ''' The licence check. The key is kept in Setting(17), and Setting(207) counts the loads of the
    ''' Trial edition.
    ''' </summary>
    Public Class ActivationKey

        ''' <summary>
        ''' Puts the first line of ActivationKeyFile into Setting(17). A missing or unreadable file
        ''' leaves the setting as it is.
        ''' </summary>
        Public Shared Sub Load()
            Try
                Dim Lines() As String = System.IO.File.ReadAllLines(ActivationKeyFile)
                If Lines.Length > 0 Then Setting(17) = Trim(Lines(0))
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Returns the edition code of a valid key, or 0 when the key is not valid. A key is 32
        ''' hexadecimal digits, shown as four groups of eight joined by hyphens. How a key maps to
        ''' an edition is not in these files and none has been made up, so every key is refused:
        ''' 0 is returned for all of them and the edition stays Trial.
        ''' </summary>
        Public Shared Function Verify(ByVal Key As String) As Integer
            Dim Digits As String = UCase(Replace(Trim(Key), "-", ""))
            If Len(Digits) <> 32 Or Processor.FilterExceptHex(Digits) <> Digits Then Return 0
            ' A key of the right form has no scheme to be checked against, so it is refused too.
            Return 0
        End Function

        ''' <summary>
        ''' Sets EditionCode, EditionName and FullProductName from the key in Setting(17).
        ''' </summary>
        Public Shared Sub SetEdition()
            EditionCode = Verify(Setting(17))
            EditionName = EditionNames(EditionCode)
            FullProductName = Application.ProductName & " " & EditionName & " Edition"
        End Sub

        ''' <summary>
        ''' Loads left in the Trial edition, counting the current one as used. It is below 0 once
        ''' more than LoadLimit loads have been counted.
        ''' </summary>
        Public Shared Function HowManyLoadsRemaining() As Integer
            Return LoadLimit - CInt(Val(Setting(207)))
        End Function

        ''' <summary>
        ''' True in the Trial edition after LoadLimit loads. ShowMessage queues the message that
        ''' the trial has ended; the callers show the Activate window.
        ''' </summary>
        Public Shared Function IsTrialOver(ByVal ShowMessage As Boolean) As Boolean
            If EditionCode > 0 Or HowManyLoadsRemaining() >= 0 Then Return False
            If ShowMessage Then
                Info.QueueMessage("You have loaded " & Application.ProductName & " " & LoadLimit & " times. Your trial has ended", 1075)
            End If
            Return True
        End Function

    End Class

    Public Class Purchase

        ''' <summary>
        ''' Edition 0, the Trial, gets the general purchase page. Editions 1 to 6 get the order link
        ''' with their edition code on the end.
        ''' </summary>
        Public Shared Function EditionLink(ByVal EditionCode As Integer) As String
            If EditionCode <= 0 Then Return GenericPurchaseLink
            Return EditionPurchaseLink & EditionCode
        End Function

    End Class

    ''' <summary>
    ''' Encrypts the configuration file (keyset 0) and the user files (keyset 1) with a row of seKey
    ''' and seVec. Inside modModule1 this class is the TripleDES that calls reach, not the imported
    ''' System.Security.Cryptography.TripleDES.
    ''' </summary>
    Public Class TripleDES

        Public Shared Function EncryptDES(ByVal Text As String, ByVal KeySet As Integer) As Byte()
            Dim Data() As Byte = System.Text.Encoding.UTF8.GetBytes(Text)
            Return Transform(KeySet, True).TransformFinalBlock(Data, 0, Data.Length)
        End Function

        ''' <summary>
        ''' Bytes that were not written with this keyset throw a CryptographicException.
        ''' </summary>
        Public Shared Function DecryptDES(ByVal Data() As Byte, ByVal KeySet As Integer) As String
            Return System.Text.Encoding.UTF8.GetString(Transform(KeySet, False).TransformFinalBlock(Data, 0, Data.Length))
        End Function

        Private Shared Function Transform(ByVal KeySet As Integer, ByVal Encrypt As Boolean) As System.Security.Cryptography.ICryptoTransform
            Dim Key(seKey.GetUpperBound(1)) As Byte, Vector(seVec.GetUpperBound(1)) As Byte
            Dim i As Integer
            For i = 0 To Key.GetUpperBound(0)
                Key(i) = seKey(KeySet, i)
            Next
            For i = 0 To Vector.GetUpperBound(0)
                Vector(i) = seVec(KeySet, i)
            Next
            Dim Provider As New System.Security.Cryptography.TripleDESCryptoServiceProvider
            If Encrypt Then Return Provider.CreateEncryptor(Key, Vector)
            Return Provider.CreateDecryptor(Key, Vector)
        End Function

    End Class

End Module
