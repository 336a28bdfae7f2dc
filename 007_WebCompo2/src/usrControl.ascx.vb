Public MustInherit Class usrCompo
    Inherits System.Web.UI.UserControl

    ''' <summary>
    ''' The page framework assigns these from the markup controls with the same IDs, so they
    ''' stay Nothing until child controls are created.
    ''' </summary>
    Protected WithEvents txtInput As System.Web.UI.WebControls.TextBox
    Protected WithEvents lblID As System.Web.UI.WebControls.Label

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
    End Sub

    ''' <summary>
    ''' Caption and field name are set together, but the getter reads only the label.
    ''' </summary>
    Public Property Name() As String
        Get
            Return lblID.Text
        End Get
        Set(ByVal strValue As String)
            lblID.Text = strValue
            txtInput.Attributes("name") = strValue
        End Set
    End Property

    Public Property text() As String
        Get
            Return txtInput.Text
        End Get
        Set(ByVal strValue As String)
            txtInput.Text = strValue
        End Set
    End Property

End Class
