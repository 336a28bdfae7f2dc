Partial Public Class usrCompo

  '''<summary>
  '''lblID control.
  '''</summary>
  '''<remarks>
  '''Auto-generated field.
  '''To modify move field declaration from designer file to code-behind file.
  '''</remarks>
  Protected WithEvents lblID As Global.System.Web.UI.WebControls.Label

  '''<summary>
  '''txtInput control.
  '''</summary>
  '''<remarks>
  '''Auto-generated field.
  '''To modify move field declaration from designer file to code-behind file.
  '''</remarks>
  Protected WithEvents txtInput As Global.System.Web.UI.WebControls.TextBox
End Class
