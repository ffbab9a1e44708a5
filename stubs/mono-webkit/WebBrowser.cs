// Stand-in for the browser engine that Mono's System.Windows.Forms.WebBrowser drives through
// Mono.WebBrowser.IWebBrowser. Mono loads it when MONO_BROWSER_ENGINE=webkit. It loads pages for
// real (file:, http:), reads their titles, keeps each control's history and raises the engine's
// events on the control's thread; it draws nothing. MONO_WEBKIT_HOME names the home page.
using System;
using System.Collections.Generic;
using System.Net;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using Mono.WebBrowser;
using Mono.WebBrowser.DOM;

namespace Mono.WebKit
{
    public class WebBrowser : IWebBrowser, INavigation
    {
        private readonly List<string> history = new List<string>();
        private int current = -1;
        private Control control;
        private WebClient loading;
        private IDocument document;

        public event NodeEventHandler KeyDown, KeyPress, KeyUp, MouseClick, MouseDoubleClick, MouseDown, MouseEnter, MouseLeave, MouseMove, MouseUp;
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

        public bool Load(IntPtr handle, int width, int height)
        {
            control = Control.FromHandle(handle);
            // Mono's WebBrowser gives DocumentTitle only once its Document was read after the load.
            var browser = control as System.Windows.Forms.WebBrowser;
            if (browser != null)
            {
                browser.DocumentCompleted += (sender, e) => _ = browser.Document;
            }
            return true;
        }

        public bool Initialized { get { return true; } }
        public IDocument Document { get { return document; } }
        public INavigation Navigation { get { return this; } }
        public IWindow Window { get { return null; } }
        public bool Offline { get; set; }
        public void Shutdown() { }
        public void FocusIn(FocusOption focus) { }
        public void FocusOut() { }
        public void Activate() { }
        public void Deactivate() { }
        public void Resize(int width, int height) { }
        public void Render(byte[] data) { }
        /// <summary>
        /// Rendering a string of HTML does nothing in this stub, whereas Mono's Gecko engine shows
        /// the given HTML as the page.
        /// </summary>
        public void Render(string html) { }
        public void Render(string html, string uri, string contentType) { }
        public void ExecuteScript(string script) { }

        public bool CanGoBack { get { return current > 0; } }
        public bool CanGoForward { get { return current < history.Count - 1; } }
        public int HistoryCount { get { return history.Count; } }

        public void Go(string url)
        {
            if (string.IsNullOrEmpty(url))
            {
                url = "about:blank";
            }
            else if (!Uri.TryCreate(url, UriKind.Absolute, out _))
            {
                url = "http://" + url;
            }
            Open(new Uri(url).AbsoluteUri, () =>
            {
                history.RemoveRange(current + 1, history.Count - current - 1);
                history.Add(document.Url);
                current++;
            });
        }

        public void Go(string url, LoadFlags flags)
        {
            Go(url);
        }

        /// <summary>
        /// Moving by an offset leaves the history and page unchanged here, unlike Mono's Gecko
        /// engine, which navigates by offset. Only Back, Forward and Go by address move this stub's
        /// history.
        /// </summary>
        public void Go(int offset) { }
        public void Go(int offset, bool relative) { }

        public bool Back()
        {
            if (!CanGoBack)
            {
                return false;
            }
            Open(history[current - 1], () => current--);
            return true;
        }

        public bool Forward()
        {
            if (!CanGoForward)
            {
                return false;
            }
            Open(history[current + 1], () => current++);
            return true;
        }

        public void Home()
        {
            Go(Environment.GetEnvironmentVariable("MONO_WEBKIT_HOME") ?? "about:blank");
        }

        public void Reload()
        {
            if (current >= 0)
            {
                Open(history[current], () => { });
            }
        }

        public void Reload(ReloadOption option)
        {
            Reload();
        }

        public void Stop()
        {
            if (loading != null)
            {
                loading.CancelAsync();
                loading = null;
                StatusChanged?.Invoke(this, new StatusChangedEventArgs("Stopped", 0));
            }
        }

        // Starts a load; moved runs on the history once the page has finished.
        private void Open(string uri, Action moved)
        {
            // A new load replaces the one under way; only Stop says the load stopped.
            loading?.CancelAsync();
            loading = null;
            var started = new LoadStartedEventArgs(uri, "");
            LoadStarted?.Invoke(this, started);
            if (started.Cancel)
            {
                return;
            }
            ProgressChanged?.Invoke(this, new ProgressChangedEventArgs(0, 100));
            StatusChanged?.Invoke(this, new StatusChangedEventArgs("Loading " + uri, 0));
            if (uri == "about:blank")
            {
                Finish(uri, "", "Done", moved);
                return;
            }
            var client = new WebClient { Encoding = Encoding.UTF8 };
            client.DownloadStringCompleted += (sender, e) => OnControlThread(() =>
            {
                if (loading != client)
                {
                    return;
                }
                loading = null;
                if (e.Error != null)
                {
                    string failure = e.Error.GetBaseException().Message;
                    Finish(uri, failure, "Error: " + failure, moved);
                    return;
                }
                Match title = Regex.Match(e.Result, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase | RegexOptions.Singleline);
                Finish(uri, title.Success ? WebUtility.HtmlDecode(title.Groups[1].Value).Trim() : "", "Done", moved);
            });
            loading = client;
            client.DownloadStringAsync(new Uri(uri));
        }

        private void Finish(string uri, string title, string status, Action moved)
        {
            document = (IDocument)new Page(title, uri).GetTransparentProxy();
            moved();
            LoadCommited?.Invoke(this, new LoadCommitedEventArgs(uri));
            ProgressChanged?.Invoke(this, new ProgressChangedEventArgs(100, 100));
            StatusChanged?.Invoke(this, new StatusChangedEventArgs(status, 0));
            LoadFinished?.Invoke(this, new LoadFinishedEventArgs(uri));
        }

        private void OnControlThread(Action action)
        {
            if (control != null && control.InvokeRequired)
            {
                if (control.IsHandleCreated)
                {
                    control.BeginInvoke(action);
                }
                return;
            }
            action();
        }

        // A loaded page as IDocument: its Title and Url; nothing else is read of it.
        private class Page : RealProxy
        {
            private readonly string title;
            private readonly string url;

            public Page(string title, string url) : base(typeof(IDocument))
            {
                this.title = title;
                this.url = url;
            }

            public override IMessage Invoke(IMessage message)
            {
                var call = (IMethodCallMessage)message;
                switch (call.MethodName)
                {
                    case "get_Title":
                        return new ReturnMessage(title, null, 0, call.LogicalCallContext, call);
                    case "get_Url":
                        return new ReturnMessage(url, null, 0, call.LogicalCallContext, call);
                    case "GetHashCode":
                        return new ReturnMessage(GetHashCode(), null, 0, call.LogicalCallContext, call);
                }
                return new ReturnMessage(new NotSupportedException(call.MethodName), call);
            }
        }
    }
}
