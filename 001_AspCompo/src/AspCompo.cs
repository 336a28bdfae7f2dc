using System.ComponentModel;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
 
namespace AspCompo
{
      [DefaultProperty("Text"),
           ToolboxData("<{0}:AspCompo runat=server></{0}:AspCompo>")]
      public class AspCompo : WebControl
      {
           
           /// <summary>
           /// Text lives in a plain field rather than ViewState, so it holds only what was set
           /// during the current request.
           /// </summary>
           string _text;
           [CategoryAttribute("Appearance"), DefaultValueAttribute(""), BindableAttribute(true)]
           public string Text
           {
                get
                {
                     return _text;
                }
 
                set
                {
                     _text = value;
                }
           }
 
           protected override void CreateChildControls() 
           {
                TextBox TxtBox = new TextBox();
                Label label;
                // Creation of a label showing the control's id
                label = new Label();
                label.Text = this.ID;
                // Adding label to control collection to be rendered
                Controls.Add(label);
                // Setting text property of the control to textbox
                TxtBox.Text = this.Text;
                // Setting textbox effective id with base id of custom control
                TxtBox.ID = this.ID;
                // Adding textbox to control collection to be rendered.
                Controls.Add(TxtBox);
           }
           
           /// <summary>
           /// This writes the whole markup itself and does not call the base Render, so the child
           /// label and textbox are not emitted by this method.
           /// </summary>
           protected override void Render(HtmlTextWriter output)
           {// Overriding the Render method, and actually render the input field.
                // Text is attribute-encoded so quotes and ampersands in it cannot end the
                // single-quoted Value attribute early.
                output.Write(this.ID + "<INPUT name='" + this.ID + "' Value='"+HttpUtility.HtmlAttributeEncode(this.Text)+"'>");
           }
 
      } // End of class

}
