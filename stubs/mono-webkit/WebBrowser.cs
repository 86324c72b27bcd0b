// Stand-in web engine for Mono's WebBrowser control. With MONO_BROWSER_ENGINE=webkit, Mono loads
// the assembly mono-webkit and creates this class as its Mono.WebBrowser.IWebBrowser. The engine
// itself is Visual Basic (Engine, in stubs/mono-webkit-engine), whose public members implement the
// interface here. Visual Basic cannot declare an event whose delegate returns a value, so the one
// such event, CreateNewWindow, which the engine never raises, is declared in this file.
using Mono.WebBrowser;

namespace Mono.WebKit
{
    public class WebBrowser : Engine, IWebBrowser
    {
        event CreateNewWindowEventHandler IWebBrowser.CreateNewWindow { add { } remove { } }
    }
}
