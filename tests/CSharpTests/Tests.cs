/*
 * Checks the HTML that several web controls produce, in two ways: pages are fetched from a running
 * site with Site.Get, and single controls are rendered in memory with Site.Render. The shared
 * constants hold the expected onFocus and onBlur attributes. Assertions match exact substrings or
 * prefixes, so attribute order, casing and line breaks in the output all matter.
 */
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
            // When WEB_BASE is unset the local address is used, and the path is appended as is, so
            // it must begin with a slash.
            string site = Environment.GetEnvironmentVariable("WEB_BASE") ?? "http://127.0.0.1:8080";
            return new WebClient { Encoding = Encoding.UTF8 }.DownloadString(site + path);
        }

        public static string Render(Control control)
        {
            var text = new StringWriter();
            // Rendering needs no page or request, so the output reflects only the control's own
            // state and children.
            control.RenderControl(new HtmlTextWriter(text));
            return text.ToString();
        }

        /// <summary>
        /// Script text inside an attribute is HTML-encoded, so each double quote appears as
        /// &amp;quot; in the expected markup.
        /// </summary>
        public const string Green = "onFocus=\"this.style.backgroundColor = &quot;LightGreen&quot;\"";
        public const string White = "onBlur=\"this.style.backgroundColor = &quot;white&quot;\"";
        public const string Yellow = "onFocus=\"this.style.backgroundColor = &quot;Yellow&quot;\"";
    }

    public class AspCompoTests
    {
        [Fact]
        public void ExampleRendersCaptionAndEncodedInput()
        {
            string page = Site.Get("/AspCompo/Example.aspx");
            // The apostrophe must come out as &#39; and the ampersand as &amp;.
            Assert.Contains("Name<INPUT name='Name' Value='Tom&#39;s &amp; Co'>", page);
        }
    }

    public class PageStandardTests
    {
        [Fact]
        public void BoxesRenderInsideTheServerForm()
        {
            string page = Site.Get("/PageStandard/Example.aspx");
            // If the boxes are missing, IndexOf gives -1, and the first comparison then fails
            // because no form index is below -1.
            int boxes = page.IndexOf("<input type=\"text\" value=\"確定\" name=\"cmdCommit\" id=\"cmdCommit\" /><input type=\"text\" value=\"取消\" name=\"cmdCancel\" id=\"cmdCancel\" />");
            Assert.True(page.IndexOf("<form") < boxes && boxes < page.IndexOf("</form>"), page);
        }
    }

    public class AspStandardTests
    {
        [Fact]
        public void ExampleSetsActionCaptionAndValue()
        {
            string page = Site.Get("/AspStandard/Example.aspx");
            Assert.Contains("action=\"Example.aspx\">\r\n<div>Name<div>\r\n<INPUT name=\"txtInput\" value=\"Taro\">", page);
        }

        [Fact]
        public void DefaultsWhenNothingIsSet()
        {
            string page = Site.Render(new AspStandard.AspStandard());
            // A bare instance with nothing set must fall back to an empty action and the default
            // caption and value.
            Assert.Contains("action=\"\">\r\n<div>Label<div>\r\n<INPUT name=\"txtInput\" value=\"txtINPUT\">", page);
        }
    }

    public class AspFocusTextTests
    {
        [Fact]
        public void RendersDefaultScripts()
        {
            var box = new AspFocusText.AspFocusText { ID = "box" };
            // StartsWith pins the order: onFocus first, then onBlur, then type.
            Assert.StartsWith("<input " + Site.Green + " " + Site.White + " type=\"text\"", Site.Render(box));
        }

        [Fact]
        public void ReplacedOnFocusKeepsDefaultOnBlur()
        {
            // The script is set with plain quotes and is expected back encoded, matching the
            // Yellow constant.
            var box = new AspFocusText.AspFocusText { ID = "box", onFocus = "this.style.backgroundColor = \"Yellow\"" };
            Assert.StartsWith("<input " + Site.Yellow + " " + Site.White + " type=\"text\"", Site.Render(box));
        }
    }

    public class WebFocusText2Tests
    {
        [Fact]
        public void DefaultPageRendersBothBoxes()
        {
            string page = Site.Get("/WebFocusText2/default.aspx");
            Assert.Contains("<input " + Site.Green + " " + Site.White + " type=\"text\" name=\"AspFocusText1\" id=\"AspFocusText1\" />", page);
            Assert.Contains("<input " + Site.Yellow + " " + Site.White + " type=\"text\" name=\"AspFocusText2\" id=\"AspFocusText2\" />", page);
        }
    }

    public class WebProp2Tests
    {
        [Fact]
        public void PageRendersBothUserControls()
        {
            string page = Site.Get("/WebProp2/WebProp2.aspx");
            Assert.Contains("<input " + Site.Green + " " + Site.White + " type=\"text\" name=\"UsrFocusText1$txtInput\" id=\"UsrFocusText1_txtInput\" />", page);
            // Only this prefix is checked, because the second control replaces both scripts, with
            // Gray on blur.
            Assert.Contains("<input " + Site.Yellow + " onBlur=\"this.style.backgroundColor = &quot;Gray&quot;\" type=\"text\" name=\"UsrFocusText2$txtInput\"", page);
        }

        class Box : WebProp2.UsrFocusText { }

        [Fact]
        public void SetOnFocusReplacesDefaultWhileOnBlurKeepsIt()
        {
            var box = new Box { onFocus = "this.style.backgroundColor = \"Yellow\"" };
            // No markup is loaded here, so the txtInput child is added by hand before rendering.
            box.Controls.Add(new TextBox { ID = "txtInput" });
            Assert.StartsWith("<input " + Site.Yellow + " " + Site.White + " type=\"text\"", Site.Render(box));
        }
    }
}
