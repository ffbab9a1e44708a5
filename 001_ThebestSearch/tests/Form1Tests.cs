/*
 * Tests that drive Form1 on a live Windows Forms message loop, one new form per test. Before
 * creating the form, the constructor sets process-wide environment variables that pick the browser
 * engine and the home page, then waits until the home page has loaded. Page writes small HTML
 * files into a temporary folder. WaitFor pumps messages so the browser's callbacks can reach the
 * form. Parallel runs are turned off because every test shares those environment variables, and
 * one test also takes a fixed local port.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace The_best_Search.Tests
{
    // Drives Form1 through its own controls, with the engine stand-in of stubs/mono-webkit.
    public class Form1Tests : IDisposable
    {
        /// <summary>
        /// Each test instance gets its own folder, so pages written by different tests never mix;
        /// Dispose deletes it.
        /// </summary>
        private readonly string folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString());
        private readonly Form1 form;

        public Form1Tests()
        {
            Directory.CreateDirectory(folder);
            // Both variables are set before new Form1(), so the form's first browser already sees
            // them.
            Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit");
            Environment.SetEnvironmentVariable("MONO_WEBKIT_HOME", Page("home.html", "Home"));
            form = new Form1();
            form.Show();
            // Every test starts only after the first tab has shown the home page's title.
            WaitFor(() => form.TabControl1.SelectedTab.Text == "Home");
        }

        public void Dispose()
        {
            form.Dispose();
            Directory.Delete(folder, true);
        }

        private string Page(string name, string title)
        {
            string path = Path.Combine(folder, name);
            // The title goes into the markup unescaped, so a caller passes HTML-escaped text: "Two
            // &amp; more" should appear as "Two & more".
            File.WriteAllText(path, "<html><head><title>" + title + "</title></head><body></body></html>");
            // The absolute file URI is the form that the address box is expected to show, so tests
            // can compare it directly with TextBox1.Text.
            return new Uri(path).AbsoluteUri;
        }

        private static void WaitFor(Func<bool> condition)
        {
            var clock = Stopwatch.StartNew();
            // The polling loop runs for at most 10 seconds; DoEvents runs the callbacks queued
            // onto this thread, which is the form's thread.
            while (!condition() && clock.ElapsedMilliseconds < 10000)
            {
                Application.DoEvents();
                Thread.Sleep(10);
            }
            // The condition is checked once more, so a timeout fails the test instead of passing
            // silently.
            Assert.True(condition());
        }

        private void Search(string address)
        {
            form.TextBox1.Text = address;
            form.Button6.PerformClick();
        }

        // Searches for a page titled title and waits until the selected tab shows it.
        private string GoToPage(string title)
        {
            // Each call overwrites two.html, so the latest title wins.
            string address = Page("two.html", title);
            Search(address);
            WaitFor(() => form.TabControl1.SelectedTab.Text == title);
            return address;
        }

        [Fact]
        public void StartOpensOneTabOnTheHomePage()
        {
            Assert.Equal("The best Search- Northwind Labs", form.Text);
            Assert.Single(form.TabControl1.TabPages);
            Assert.Equal(Environment.GetEnvironmentVariable("MONO_WEBKIT_HOME"), form.TextBox1.Text);
            // A finished load should leave the status at "Done" and the progress bar full.
            WaitFor(() => form.ToolStripStatusLabel1.Text == "Done");
            Assert.Equal(form.ToolStripProgressBar1.Maximum, form.ToolStripProgressBar1.Value);

            // An engine may report -1 for a finished or unknown progress.
            typeof(WebBrowser).GetMethod("OnProgressChanged", BindingFlags.Instance | BindingFlags.NonPublic)
                .Invoke(form.TabControl1.SelectedTab.Controls[0], new object[] { new WebBrowserProgressChangedEventArgs(-1, 100) });
            // The form receives a progress of -1 of 100, and its bar should then show 0; a
            // ToolStripProgressBar rejects a Value below its Minimum.
            Assert.Equal(0, form.ToolStripProgressBar1.Value);
        }

        [Fact]
        public void AddTabOpensASelectedTabAtHome()
        {
            form.ДобавитьВкладкуToolStripMenuItem.PerformClick();
            Assert.Equal(2, form.TabControl1.TabPages.Count);
            Assert.Equal(1, form.TabControl1.SelectedIndex);
            // A new tab holds its browser as its first control.
            Assert.IsType<WebBrowser>(form.TabControl1.SelectedTab.Controls[0]);
            WaitFor(() => form.TabControl1.SelectedTab.Text == "Home");
        }

        [Fact]
        public void ABackgroundTabTakesItsOwnTitle()
        {
            string two = GoToPage("Two");
            form.ДобавитьВкладкуToolStripMenuItem.PerformClick();
            // The new tab loads its home page while the first tab is selected. Its own title still
            // reaches it, and the first tab keeps "Two" and its address.
            form.TabControl1.SelectedIndex = 0;
            WaitFor(() => form.TabControl1.TabPages[1].Text == "Home");
            Assert.Equal("Two", form.TabControl1.TabPages[0].Text);
            Assert.Equal(two, form.TextBox1.Text);
        }

        [Fact]
        public void RemoveTabRemovesTheSelectedOneAndKeepsTheLast()
        {
            form.ДобавитьВкладкуToolStripMenuItem.PerformClick();
            form.ДобавитьВкладкуToolStripMenuItem.PerformClick();
            TabPage first = form.TabControl1.TabPages[0];
            form.TabControl1.SelectedIndex = 0;
            form.УбратьВкладкуToolStripMenuItem.PerformClick();
            Assert.Equal(2, form.TabControl1.TabPages.Count);
            Assert.False(form.TabControl1.TabPages.Contains(first));
            // After the first of three tabs is removed, two remain and the form selects index 1.
            Assert.Equal(1, form.TabControl1.SelectedIndex);

            form.УбратьВкладкуToolStripMenuItem.PerformClick();
            // With one tab left, a further removal keeps it.
            form.УбратьВкладкуToolStripMenuItem.PerformClick();
            Assert.Single(form.TabControl1.TabPages);
        }

        [Fact]
        public void SearchGoesToTheTypedAddress()
        {
            string two = Page("two.html", "Two &amp; more");
            Search(two);
            WaitFor(() => form.TabControl1.SelectedTab.Text == "Two & more");
            Assert.Equal(two, form.TextBox1.Text);

            // An empty search is expected to end on about:blank.
            Search("");
            WaitFor(() => form.TextBox1.Text == "about:blank");
        }

        [Fact]
        public void BackAndForwardWalkTheHistory()
        {
            GoToPage("Two");
            form.Button1.PerformClick();
            WaitFor(() => form.TabControl1.SelectedTab.Text == "Home");
            form.Button2.PerformClick();
            WaitFor(() => form.TabControl1.SelectedTab.Text == "Two");
        }

        [Fact]
        public void RefreshLoadsThePageAgain()
        {
            // home.html is rewritten under the same name, so the new title can appear only if
            // refresh fetches the page again.
            Page("home.html", "Home again");
            form.Button3.PerformClick();
            WaitFor(() => form.TabControl1.SelectedTab.Text == "Home again");
        }

        [Fact]
        public void HomeGoesToTheHomePage()
        {
            GoToPage("Two");
            form.Button5.PerformClick();
            WaitFor(() => form.TabControl1.SelectedTab.Text == "Home");
        }

        [Fact]
        public void StopCancelsALoadUnderWay()
        {
            var listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:8723/");
            listener.Start();
            try
            {
                HttpListenerContext held = null;
                // The request is captured but not answered, which keeps the load under way until
                // Stop.
                listener.BeginGetContext(request => held = listener.EndGetContext(request), null);
                Search("http://127.0.0.1:8723/slow");
                WaitFor(() => held != null);
                form.Button4.PerformClick();
                WaitFor(() => form.ToolStripStatusLabel1.Text == "Stopped");
                try
                {
                    var page = System.Text.Encoding.UTF8.GetBytes("<title>Slow</title>");
                    // The reply is sent after the stop; writing may fail with IOException if the
                    // connection has already closed.
                    held.Response.OutputStream.Write(page, 0, page.Length);
                    held.Response.Close();
                }
                catch (IOException)
                {
                    // The stopped load has hung up.
                }
                // The test pumps messages for a fixed second rather than using WaitFor, because
                // the expected result is that nothing changes.
                var clock = Stopwatch.StartNew();
                while (clock.ElapsedMilliseconds < 1000)
                {
                    Application.DoEvents();
                }
                // A late reply must not replace the home page's title on the tab.
                Assert.Equal("Home", form.TabControl1.SelectedTab.Text);
            }
            finally
            {
                listener.Close();
            }
        }

        [Fact]
        public void AMissingPageGivesAnErrorPage()
        {
            // A plain file path, not a URI, is passed. The status should start with "Error", and
            // the tab's title should name the missing file.
            Search(Path.Combine(folder, "missing.html"));
            WaitFor(() => form.ToolStripStatusLabel1.Text.StartsWith("Error"));
            Assert.Contains("missing.html", form.TabControl1.SelectedTab.Text);
        }
    }
}
