Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports Xunit

Module Site
    ' Pages come from ./serve; ./test sets WEB_BASE to the address it started.
    ReadOnly Property Address As String
        Get
            Return If(Environment.GetEnvironmentVariable("WEB_BASE"), "http://127.0.0.1:8080")
        End Get
    End Property

    Function Client() As WebClient
        Return New WebClient With {.Encoding = Encoding.UTF8}
    End Function

    Function Hidden(page As String, name As String) As String
        Return Regex.Match(page, "id=""" & name & """ value=""([^""]*)""").Groups(1).Value
    End Function
End Module

Public Class UsrCompoTests
    <Fact>
    Public Sub ExampleRendersCaptionAndBox()
        Dim page = Client().DownloadString(Address & "/usrCompo/Example.aspx")
        Assert.Contains("<span id=""usrCompo1_lblID"">Name</span><input type=""text"" value=""Taro"" name=""usrCompo1$txtInput"" id=""usrCompo1_txtInput"" name=""Name"" />", page)
    End Sub
End Class
