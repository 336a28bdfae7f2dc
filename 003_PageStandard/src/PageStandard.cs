using System.Web.UI;
using System.Web.UI.WebControls;
using System.Data.SqlClient;

namespace PageStandard
{
	public class PageStandard : System.Web.UI.Page
	{

		public PageStandard()
		{
		}
		protected override void CreateChildControls()
		{
			TextBox cmdCommit = new TextBox();
			TextBox cmdCancel = new TextBox();
			// Base controls are created first, so these two boxes are appended to the page's server
			// form, after whatever it holds.
			base.CreateChildControls();
			cmdCommit.Text = "確定";
			// Fixed IDs let derived pages find these boxes with FindControl("cmdCommit") and
			// FindControl("cmdCancel").
			cmdCommit.ID = "cmdCommit";
			Form.Controls.Add(cmdCommit);
			cmdCancel.Text = "取消";
			cmdCancel.ID = "cmdCancel";
			Form.Controls.Add(cmdCancel);
		}
	}
}
