/*
 * Replaces the page's normal output with one hand-built HTML form; the action, name and INPUT
 * properties set before rendering go into the form's action attribute, a label div and the text
 * box's value.
 */
using System.Web.UI;
namespace AspStandard
{
	public class AspStandard : Page
	{
		private string strASPX;
		private string strINPUT;
		private string strLabel;
		
		public AspStandard()
		{
			strINPUT="txtINPUT";
			strLabel="Label";
		}
		/// <summary>
		/// Left null unless set; the action attribute then renders empty.
		/// </summary>
		public string action
		{
			set
			{
				strASPX=value;
			}
			get
			{
				return strASPX;
			}
		}
       
		/// <summary>
		/// This is the text box's starting value, not its name, which stays txtInput.
		/// </summary>
		public string INPUT
		{
			set
			{
				strINPUT=value;
			}
			get
			{
				return strINPUT;
			}
		}
		
		
		public string name
		{
			set
			{
				strLabel=value;
			}
			get
			{
				return strLabel;
			}
		}   
          
		protected override void Render(HtmlTextWriter writer)
		{
			string strHtmlString = "<html lang=\"ja\">\r\n" +
				"<body bgcolor=\"LightBlue\">\r\n" +
				"<form method=\"post\" runat=\"server\" language=\"javascript\"\r\n" +
				"      action=\"" + strASPX + "\">\r\n" + 
				"<div>" +
				strLabel +
				"<div>\r\n" +
				"<INPUT name=\"txtInput\" value=\"" + strINPUT + "\">\r\n" +
				"</form>\r\n" +
				"</body>\r\n" +
				"</html>";
			writer.Write(strHtmlString);
		}
	}
}
