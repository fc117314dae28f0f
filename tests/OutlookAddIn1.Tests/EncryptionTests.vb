''' <summary>The key maker of modEncryption.</summary>
Public Class EncryptionTests
    <Fact>
    Public Sub CreateKeyFillsItsLengthOrItsFormat()
        ' With no format, the length alone decides: 100 characters, each a digit or an uppercase
        ' letter.
        Assert.Matches("^[0-9A-Z]{100}$", modEncryption.CreateKey(100, 0, "", False))
        Dim format As String = New String("N"c, 100) & New String("A"c, 100) & New String("?"c, 100) & "-"
        ' Each format character gives one output character: N a digit, A a letter, ? either, and
        ' '-' itself.
        Assert.Matches("^[0-9]{100}[A-Za-z]{100}[0-9A-Za-z]{100}-$", modEncryption.CreateKey(, , format))
    End Sub
End Class
