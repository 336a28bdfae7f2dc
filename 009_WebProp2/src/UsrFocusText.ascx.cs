/*
 * Renders a user control whose content carries client-side onFocus and onBlur scripts, which by
 * default turn the background light green on focus and white on blur. Either script can be
 * replaced through its property before rendering, because Render reads the fields only at that
 * point.
 */
using System;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Web.UI.HtmlControls;

namespace WebProp2
{
	public abstract partial class UsrFocusText : System.Web.UI.UserControl
	{
		private string _onFocus;
		private string _onBlur;
				
		public UsrFocusText()
		{
			Init += this.Page_Init;
			Load += this.Page_Load;
            _onFocus = "this.style.backgroundColor = \"LightGreen\"";
            _onBlur = "this.style.backgroundColor = \"white\"";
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

        public string onFocus
        {
            get
            {
                return _onFocus;
            }
            set
            {
                _onFocus = value;
            }
        }

        public string onBlur
        {
            get
            {
                return _onBlur;
            }
            set
            {
                _onBlur = value;
            }
        }

        protected override void Render(HtmlTextWriter writer)
        {
            // AddAttribute queues the attribute for the next tag the writer begins, so both
            // scripts land on the first tag the base rendering opens.
            writer.AddAttribute("onFocus", _onFocus);
            writer.AddAttribute("onBlur", _onBlur);
            base.Render(writer);
        }
	}
}
