' User control pairing a label with a text box: Name shows its value in the label and copies it
' into the text box's name attribute, while text reads and writes the text box contents.
Partial Public MustInherit Class usrCompo
  Inherits System.Web.UI.UserControl

#Region " Web フォーム デザイナで生成されたコード "

  'この呼び出しは Web フォーム デザイナで必要です。
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
  End Sub
  Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
    'この場所に、ユーザー コードを記述してページを初期化します。
    InitializeComponent()
  End Sub

#End Region

  Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

  End Sub

  Public Property Name() As String
    Get
      ' The getter reads only the label, so it returns the last value written through Name, not
      ' the attribute.
      Name = lblID.Text
    End Get
    Set(ByVal Value As String)
      lblID.Text = Value
      txtInput.Attributes("name") = Value
    End Set
  End Property

  Public Property text() As String
    Get
      Return txtInput.Text
    End Get
    Set(ByVal Value As String)
      txtInput.Text = Value
    End Set
  End Property

End Class
