Public Class WebFocusText
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Declared here, not in the designer file; declaring it in both parts of the partial class
    ''' would not compile.
    ''' </summary>
    Protected WithEvents AspFocusText2 As AspFocusText.AspFocusText

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
    End Sub

End Class
