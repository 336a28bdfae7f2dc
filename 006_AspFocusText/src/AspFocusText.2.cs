namespace AspFocusText
{
    /// <summary>
    /// TextBox whose rendered input carries onFocus/onBlur script attributes; defaults swap the
    /// background between light green and white, and either script can be replaced per page.
    /// </summary>
    public class AspFocusText: System.Web.UI.WebControls.TextBox
    {
        private string _onFocus;
        private string _onBlur;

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

        protected override void AddAttributesToRender(System.Web.UI.HtmlTextWriter writer)
        {
            // Added before the base call so these attributes are written ahead of the base TextBox
            // attributes on the same tag.
            writer.AddAttribute("onFocus", _onFocus);
            writer.AddAttribute("onBlur", _onBlur);
            base.AddAttributesToRender(writer);
        }
    }
}
