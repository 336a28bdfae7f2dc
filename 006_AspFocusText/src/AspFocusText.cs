/*
 * A TextBox that writes onFocus and onBlur script attributes into its rendered tag; by default the
 * background turns LightGreen on focus and white on blur.
 */
using System.Web.UI;
using System.Web.UI.WebControls;

namespace AspFocusText
{
    public partial class AspFocusText : TextBox
    {
        public AspFocusText()
        {
            _onFocus = "this.style.backgroundColor = \"LightGreen\"";
            _onBlur = "this.style.backgroundColor = \"white\"";
        }

        public string onFocus
        {
            get { return _onFocus; }
            set { _onFocus = value; }
        }

        public string onBlur
        {
            get { return _onBlur; }
            set { _onBlur = value; }
        }

        protected override void AddAttributesToRender(HtmlTextWriter writer)
        {
            // Added before the base call, so they are rendered into the same input tag as the
            // TextBox's own attributes.
            writer.AddAttribute("onFocus", this._onFocus);
            writer.AddAttribute("onBlur", this._onBlur);
            base.AddAttributesToRender(writer);
        }
    }
}
