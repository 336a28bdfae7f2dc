/*
 * Declares the application class, whose handlers ASP.NET calls by name for application, session
 * and request events; every handler here is empty.
 */
namespace WebProp2 {
    using System;
    using System.Web;
    using System.Web.SessionState;
    
    public partial class Global : System.Web.HttpApplication {
        /// <summary>
        /// InitializeComponent does nothing, so constructing an instance sets up no state.
        /// </summary>
        public Global() {
            InitializeComponent();
        }
        
        private void InitializeComponent() {
        }
        
        public void Application_Start(Object sender, EventArgs e) {
        }
        
        public void Session_Start(Object sender, EventArgs e) {
        }
        
        public void Application_BeginRequest(Object sender, EventArgs e) {
        }
        
        public void Application_AuthenticateRequest(Object sender, EventArgs e) {
        }
        
        public void Application_Error(Object sender, EventArgs e) {
        }
        
        /// <summary>
        /// ASP.NET raises this only when session state is kept in process.
        /// </summary>
        public void Session_End(Object sender, EventArgs e) {
        }
        
        public void Application_End(Object sender, EventArgs e) {
        }
    }
}
