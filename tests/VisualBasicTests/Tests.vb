Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports Xunit

Module Site
    ' Pages come from ./serve; ./test sets WEB_BASE to the address it started.
    ReadOnly Property Address As String
        Get
            ' When WEB_BASE is unset, GetEnvironmentVariable returns Nothing and the two-argument
            ' If falls back to the local port 8080 address.
            Return If(Environment.GetEnvironmentVariable("WEB_BASE"), "http://127.0.0.1:8080")
        End Get
    End Property

    Function Client() As WebClient
        ' A new client per call, with UTF-8 set so that downloaded pages and text are decoded as
        ' UTF-8.
        Return New WebClient With {.Encoding = Encoding.UTF8}
    End Function

    Function Hidden(page As String, name As String) As String
        ' Requires the id attribute to be followed directly by value. Group 1 captures the value
        ' up to the next quote. With no match, the result is an empty string.
        Return Regex.Match(page, "id=""" & name & """ value=""([^""]*)""").Groups(1).Value
    End Function
End Module

Public Class UsrCompoTests
    <Fact>
    Public Sub ExampleRendersCaptionAndBox()
        Dim page = Client().DownloadString(Address & "/usrCompo/Example.aspx")
        ' The match is exact, so attribute order, spacing and the control-prefixed id and name
        ' must all match the rendered output.
        Assert.Contains("<span id=""usrCompo1_lblID"">Name</span><input type=""text"" value=""Taro"" name=""usrCompo1$txtInput"" id=""usrCompo1_txtInput"" name=""Name"" />", page)
    End Sub
End Class

Public Class WebCompo2Tests
    <Fact>
    Public Sub PageRendersUserControl()
        Dim page = Client().DownloadString(Address & "/WebCompo2/WebForm1.aspx")
        Assert.Contains("<span id=""UsrCompo1_lblID"">Name</span><input type=""text"" value=""Taro"" name=""UsrCompo1$txtInput"" id=""UsrCompo1_txtInput"" name=""Name"" />", page)
    End Sub
End Class

Public Class WebFocusTextTests
    Const Url = "/WebFocusText/WebFocusText.aspx"
    ''' <summary>
    ''' Shared by both boxes. The inner quotes appear HTML-encoded as &amp;quot; inside the
    ''' attribute.
    ''' </summary>
    Const Blur = " onBlur=""this.style.backgroundColor = &quot;white&quot;"""

    <Fact>
    Public Sub PageRendersBothBoxes()
        Dim page = Client().DownloadString(Address & Url)
        Assert.Contains("<input onFocus=""this.style.backgroundColor = &quot;LightGreen&quot;""" & Blur & " type=""text"" name=""AspFocusText1"" id=""AspFocusText1"" />", page)
        Assert.Contains("<input onFocus=""this.style.backgroundColor = &quot;Yellow&quot;""" & Blur & " type=""text"" name=""AspFocusText2"" id=""AspFocusText2"" />", page)
    End Sub

    <Fact>
    Public Sub PostedValueComesBack()
        Dim page = Client().DownloadString(Address & Url)
        ' The hidden state fields are copied from the page just fetched, so the POST is sent as a
        ' postback of that page.
        Dim form As New Specialized.NameValueCollection From {
            {"__VIEWSTATE", Hidden(page, "__VIEWSTATE")},
            {"__EVENTVALIDATION", Hidden(page, "__EVENTVALIDATION")},
            {"AspFocusText1", "Tom & Co"}}
        ' UploadValues sends the collection as a form POST and returns raw bytes, which are
        ' decoded here.
        Dim answer = Encoding.UTF8.GetString(Client().UploadValues(Address & Url, form))
        ' The ampersand re-renders as &amp;, showing the posted value was kept and HTML-encoded.
        Assert.Contains(" type=""text"" value=""Tom &amp; Co"" name=""AspFocusText1""", answer)
    End Sub
End Class
