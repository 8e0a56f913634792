' Checks PasswordHash round trips. With a Nothing salt, ComputeHash picks a salt that VerifyHash
' recovers from the stored string. A fixed salt makes the hash repeatable, and password case
' matters.
Imports TELLERA.Common.Globals

Public Class PasswordHashTests

    <Fact>
    Public Sub ComputeHash_WithARandomSalt_IsVerifiedByTheSamePasswordOnly()
        Dim strHash As String = PasswordHash.ComputeHash("Pa55word", Nothing)

        Assert.True(PasswordHash.VerifyHash("Pa55word", strHash))
        Assert.False(PasswordHash.VerifyHash("pa55word", strHash))
    End Sub

    <Fact>
    Public Sub ComputeHash_WithTheSameSalt_GivesTheSameHash()
        Dim abytSalt() As Byte = {1, 2, 3, 4, 5}

        Assert.Equal(PasswordHash.ComputeHash("Pa55word", abytSalt), PasswordHash.ComputeHash("Pa55word", abytSalt))
        Assert.NotEqual(PasswordHash.ComputeHash("Pa55word", abytSalt), PasswordHash.ComputeHash("Pa55word", New Byte() {5, 4, 3, 2, 1}))
    End Sub

    <Fact>
    Public Sub VerifyHash_OfAHashTooShortForSha1_IsFalse()
        ' Ten zero bytes are shorter than a 20-byte SHA-1 digest, so verification returns False
        ' without throwing.
        Assert.False(PasswordHash.VerifyHash("Pa55word", Convert.ToBase64String(New Byte(9) {})))
    End Sub

End Class
