using System;
using System.IO;
using System.Net;
using System.Text;
using System.Web.UI;
using System.Web.UI.WebControls;
using Xunit;

namespace CSharpTests
{
    static class Site
    {
        // Pages come from ./serve; ./test sets WEB_BASE to the address it started.
        public static string Get(string path)
        {
            string site = Environment.GetEnvironmentVariable("WEB_BASE") ?? "http://127.0.0.1:8080";
            return new WebClient { Encoding = Encoding.UTF8 }.DownloadString(site + path);
        }

        public static string Render(Control control)
        {
            var text = new StringWriter();
            control.RenderControl(new HtmlTextWriter(text));
            return text.ToString();
        }

        public const string Green = "onFocus=\"this.style.backgroundColor = &quot;LightGreen&quot;\"";
        public const string White = "onBlur=\"this.style.backgroundColor = &quot;white&quot;\"";
        public const string Yellow = "onFocus=\"this.style.backgroundColor = &quot;Yellow&quot;\"";
    }
}
