''' <summary>
''' The rules Check Now rests on: which MX is taken, and which addresses pass the format check.
''' </summary>
Public Class SelfServiceTests

    <Fact>
    Sub LowestPreferenceMXIsReturned()
        Assert.Equal("localhost", SelfService.GetMXServer("alice@example.test"))
    End Sub

    <Theory>
    <InlineData("alice@example.test", True)>
    <InlineData("alice.example.test", False)>
    <InlineData("alice@bob@example.test", False)>
    <InlineData("alice@localhost", False)>
    <InlineData("@example.test", False)>
    Sub FormatNeedsOneAtAndADottedDomain(ByVal email As String, ByVal valid As Boolean)
        Assert.Equal(valid, SelfService.CheckEmailFormat(email))
    End Sub

End Class
