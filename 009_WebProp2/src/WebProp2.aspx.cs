/*
 * Defines a page with no behavior of its own: the constructor wires Init and Load to handlers, and
 * Init only calls an empty InitializeComponent.
 */
using System;
using System.Web;
using System.Web.SessionState;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Web.UI.HtmlControls;

namespace WebProp2
{
	public class WebProp2 : System.Web.UI.Page
	{

		public WebProp2()
		{
			Init += this.Page_Init;
			Load += this.Page_Load;
		}
		
		private void InitializeComponent()
		{
		}

		private void Page_Init(object sender, System.EventArgs e)
		{
			InitializeComponent();
		}

		private void Page_Load(object sender, System.EventArgs e)
		{
		}
	}
}
