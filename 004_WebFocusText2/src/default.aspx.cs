/*
 * Defines a page whose constructor subscribes its own init and load handlers. Init runs the empty
 * component setup and load does nothing, so the page adds no behavior of its own.
 */
using System;
using System.Web;
using System.Web.UI;

namespace WebFocusText2
{
	public class WebFocusText2 : System.Web.UI.Page 
	{		

    public WebFocusText2() 
    {
        Page.Init += new System.EventHandler(Page_Init);
        Page.Load += new System.EventHandler(Page_Load);
    }

    private void Page_Init(object sender, System.EventArgs e) 
    {
        // Required for Visual Studio support.
        InitializeComponent();
    }

		private void InitializeComponent()
		{

		}

		private void Page_Load(object sender, System.EventArgs e)
		{
		}
	}
}
