// Stand-in for the web engine behind Mono's System.Windows.Forms.WebBrowser. Debian's Mono has no
// engine for that control, so setting its Url throws. With MONO_BROWSER_ENGINE=webkit, Mono loads
// this assembly (mono-webkit) instead. It renders nothing and has no document: navigating records
// the address asked for, and nothing else.
using System;
using Mono.WebBrowser;
using Mono.WebBrowser.DOM;

namespace Mono.WebKit
{
    public class WebBrowser : IWebBrowser
    {
        readonly Navigation pages = new Navigation ();

        public bool Load (IntPtr handle, int width, int height) { return true; }
        public void Shutdown () { }
        public void FocusIn (FocusOption focus) { }
        public void FocusOut () { }
        public void Activate () { }
        public void Deactivate () { }
        public void Resize (int width, int height) { }
        public void Render (byte[] data) { }
        public void Render (string html) { }
        public void Render (string html, string uri, string contentType) { }
        public void ExecuteScript (string script) { }

        public bool Initialized { get { return true; } }
        public IWindow Window { get { return null; } }
        public IDocument Document { get { return null; } }
        public bool Offline { get; set; }
        public INavigation Navigation { get { return pages; } }

        public event NodeEventHandler KeyDown, KeyPress, KeyUp, MouseClick, MouseDoubleClick,
            MouseDown, MouseEnter, MouseLeave, MouseMove, MouseUp;
        public event EventHandler Focus;
        public event CreateNewWindowEventHandler CreateNewWindow;
        public event AlertEventHandler Alert;
        public event LoadStartedEventHandler LoadStarted;
        public event LoadCommitedEventHandler LoadCommited;
        public event ProgressChangedEventHandler ProgressChanged;
        public event LoadFinishedEventHandler LoadFinished;
        public event StatusChangedEventHandler StatusChanged;
        public event SecurityChangedEventHandler SecurityChanged;
        public event ContextMenuEventHandler ContextMenuShown;
        public event NavigationRequestedEventHandler NavigationRequested;
    }

    // Keeps the address of the last page asked for; no page is ever loaded.
    public class Navigation : INavigation
    {
        public string Address { get; private set; }

        public bool CanGoBack { get { return false; } }
        public bool CanGoForward { get { return false; } }
        public int HistoryCount { get { return 0; } }
        public bool Back () { return false; }
        public bool Forward () { return false; }
        public void Home () { }
        public void Reload () { }
        public void Reload (ReloadOption option) { }
        public void Stop () { }
        public void Go (int index) { }
        public void Go (int index, bool relative) { }
        public void Go (string url) { Address = url; }
        public void Go (string url, LoadFlags flags) { Address = url; }
    }
}
