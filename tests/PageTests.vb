Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

' Talks to the page as the README starts it, on http://127.0.0.1:8080/.
Public Class PageTests
    ''' <summary>
    ''' One client is shared by every test; the empty path in GetStringAsync fetches the base
    ''' address, and "Default.aspx" is resolved against it.
    ''' </summary>
    Private Shared ReadOnly Client As New HttpClient With {.BaseAddress = New Uri("http://127.0.0.1:8080/")}

    ''' <summary>
    ''' Opens the page, posts it back with its hidden fields, Button4 and the given name/value pairs,
    ''' and returns the validators that show and the messages that ValidationSummary1 lists.
    ''' </summary>
    Private Shared Function Post(ParamArray fields As String()) As (Shown As String(), Summary As String())
        Dim page = Client.GetStringAsync("").Result
        Dim form As New Dictionary(Of String, String) From {{"Button4", "Submit"}}
        ' Copies each field whose name starts with two underscores, but only when name, id and
        ' value appear in that order, so the post carries the state the page just rendered.
        For Each hidden As Match In Regex.Matches(page, "name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            form(hidden.Groups(1).Value) = hidden.Groups(2).Value
        Next
        ' Arguments are read as name/value pairs, so Post("txtName", "Al") sets txtName to "Al"; a
        ' later pair overwrites an earlier one or a hidden field of the same name, and an odd
        ' count throws on the last index.
        For i = 0 To fields.Length - 1 Step 2
            form(fields(i)) = fields(i + 1)
        Next
        Dim html = Client.PostAsync("Default.aspx", New FormUrlEncodedContent(form)).Result.Content.ReadAsStringAsync().Result
        ' Only spans whose whole text is "*" count as shown, and both arrays keep page order; the
        ' lazy "<li>" match stays within one line.
        Return (Regex.Matches(html, "<span id=""(\w+)""[^>]*>\*</span>").Cast(Of Match).Select(Function(m) m.Groups(1).Value).ToArray(),
                Regex.Matches(html, "<li>(.*?)</li>").Cast(Of Match).Select(Function(m) m.Groups(1).Value).ToArray())
    End Function

    <Fact>
    Public Sub PageOpensWithItsFieldsAndButton()
        Dim page = Client.GetStringAsync("").Result
        For Each id In {"form1", "txtName", "txtEmail", "txtConfirmEmail", "txtHomePhone", "txtBusinessPhone", "txtComments", "Button4"}
            Assert.Contains("id=""" & id & """", page)
        Next
    End Sub

    <Fact>
    Public Sub BlankFormFailsOnEachRequiredFieldAndThePhoneRule()
        Dim result = Post()
        ' Assert.Equal compares arrays element by element, so this order must follow the
        ' validators' order in the page.
        Assert.Equal({"RequiredFieldValidator1", "RequiredFieldValidator2", "RequiredFieldValidator3", "CustomValidator1", "RequiredFieldValidator4"}, result.Shown)
        Assert.Equal({"Name is required.", "E-mail is required.", "Confirm the e-mail.", "A home or business phone is required.", "Comments are required."}, result.Summary)
    End Sub

    <Theory>
    <InlineData("al@example", "al@example", "RegularExpressionValidator1", "E-mail is not a valid address.")>
    <InlineData("al@example.org", "al@example.com", "CompareValidator1", "The e-mails do not match.")>
    Public Sub EmailRulesFailWithTheirOwnMessage(email As String, confirmation As String, validator As String, message As String)
        ' Every other field gets a value that passes, so only the e-mail rule under test should
        ' fail.
        Dim result = Post("txtName", "Al", "txtEmail", email, "txtConfirmEmail", confirmation, "txtHomePhone", "555", "txtComments", "Hi")
        Assert.Equal({validator}, result.Shown)
        Assert.Equal({message}, result.Summary)
    End Sub

    <Theory>
    <InlineData("txtBusinessPhone", "555 1234")>
    <InlineData("txtHomePhone", "   ")>
    Public Sub PhoneRulePassesOnEitherPhoneEvenOfSpaces(phone As String, value As String)
        ' Only one field is posted, so other validators still show; the asserts look at the phone
        ' rule alone.
        Dim result = Post(phone, value)
        Assert.DoesNotContain("CustomValidator1", result.Shown)
        Assert.DoesNotContain("A home or business phone is required.", result.Summary)
    End Sub

    <Fact>
    Public Sub ValidFormPostsBackWithNoMessage()
        Dim result = Post("txtName", "Al", "txtEmail", "al@example.org", "txtConfirmEmail", "al@example.org", "txtHomePhone", "555 1234", "txtComments", "Hi")
        ' Empty means no span shows "*" and the summary has no items.
        Assert.Empty(result.Shown)
        Assert.Empty(result.Summary)
    End Sub
End Class
