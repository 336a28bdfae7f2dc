/*
 * Declares the application class for the ASP.NET lifecycle: application start and end, session
 * start and end, request begin and authentication, and unhandled errors. Every handler body is
 * empty, so none adds behavior.
 */
using System;
using System.Web;
using System.Web.SessionState;

namespace WebFocusText2
{
  public partial class Global : System.Web.HttpApplication
	{

		/// <summary>
		/// The constructor only calls InitializeComponent, which is empty, so building the
		/// application does no setup.
		/// </summary>
		public Global()
		{
			InitializeComponent();
		}

		private void InitializeComponent()
		{
		}

		public void Application_Start(Object sender, EventArgs e)
		{
		}
		
		public void Session_Start(Object sender, EventArgs e)
		{

		}

		public void Application_BeginRequest(Object sender, EventArgs e)
		{

		}

		public void Application_AuthenticateRequest(Object sender, EventArgs e)
		{

		}

		public void Application_Error(Object sender, EventArgs e)
		{

		}
		
		public void Session_End(Object sender, EventArgs e)
		{

		}

		public void Application_End(Object sender, EventArgs e)
		{

		}
  }
}
