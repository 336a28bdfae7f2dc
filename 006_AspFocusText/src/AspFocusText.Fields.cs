/*
 * Adds two private string fields, both null by default, to a TextBox-derived partial class.
 */
namespace AspFocusText
{
    public partial class AspFocusText: System.Web.UI.WebControls.TextBox
    {
        private string _onFocus;
        private string _onBlur;
    }
}
