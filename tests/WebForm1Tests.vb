' Uses WebForm1 as a browser does on the site that ./run serves.
Public Class WebForm1Tests
    ''' <summary>
    ''' Shared by every test; relative paths resolve against the local server.
    ''' </summary>
    Private Shared ReadOnly client As New HttpClient With {.BaseAddress = New Uri("http://127.0.0.1:8080/")}

    ''' <summary>
    ''' Posts the page back, with the state of a fresh GET, and the given names and values.
    ''' </summary>
    Private Shared Function PostBack(ByVal ParamArray fields As String()) As String
        ' Each postback starts from its own GET, so the hidden state fields come from a page just
        ' rendered.
        Dim page As String = client.GetStringAsync("WebForm1.aspx").Result
        Dim form As New Dictionary(Of String, String)
        For Each name As String In {"__VIEWSTATE", "__EVENTVALIDATION"}
            ' If a field is absent, the failed match yields an empty string, so the field is
            ' posted empty.
            form(name) = Regex.Match(page, "id=""" & name & """ value=""([^""]*)""").Groups(1).Value
        Next
        ' Arguments are name/value pairs; an odd count makes fields(i + 1) throw.
        For i As Integer = 0 To fields.Length - 1 Step 2
            ' A pair can overwrite a hidden field read above.
            form(fields(i)) = fields(i + 1)
        Next
        Return client.PostAsync("WebForm1.aspx", New FormUrlEncodedContent(form)).Result.Content.ReadAsStringAsync().Result
    End Function

    <Fact>
    Sub ShowsTheCustomControl()
        Assert.Contains(">Custom control</span>", client.GetStringAsync("WebForm1.aspx").Result)
    End Sub

    <Fact>
    Sub SortPutsTheWordsInOrder()
        Assert.Contains("value=""apple fig pear""", PostBack("superTest", "pear apple fig", "butSort", "Sort"))
    End Sub

    <Fact>
    Sub AddPostsBackAndLeavesTheWords()
        Assert.Contains("value=""pear apple fig""", PostBack("superTest", "pear apple fig", "butAdd", "Add"))
    End Sub

    <Theory>
    <InlineData("2", "3.5", "5.5")>
    <InlineData("", "4", "4")>
    Sub MathBoxWritesTheSumAheadOfThePage(ByVal first As String, ByVal second As String, ByVal sum As String)
        ' The names follow the order MathBox adds its children: first box, second box, then the
        ' button.
        Dim page As String = PostBack("mathTest$ctl00", first, "mathTest$ctl01", second, "mathTest$ctl02", "=")
        ' Text before the first "<" is the sum; with "" and "4", Val gives 0 + 4 = 4.
        Assert.Equal(sum, page.Remove(page.IndexOf("<"c)))
    End Sub
End Class
