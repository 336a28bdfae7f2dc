using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace AspCompo
{
    public partial class AspCompo : WebControl
    {
        public string Text
        {
           get { return _text;}
           set { _text = value;}
        }
        protected override void CreateChildControls()
        {
            AspCompo mythis = this;
            Label l;
            TextBox tb = new TextBox();
            l = new Label();
            l.Text =  this.ID;
            // Added before the text box so the caption renders ahead of it.
            this.Controls.Add(l);
            // The box shows whatever Text holds when the child controls are built.
            tb.Text = ((AspCompo)mythis).Text;

            tb.ID = this.ID;
            this.Controls.Add(tb);
        }
    }
}
