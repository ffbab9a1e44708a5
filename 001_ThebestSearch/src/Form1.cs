/*
 * Runs a tabbed web browser in which each tab page holds one docked WebBrowser at Controls[0].
 * Every button and menu handler casts SelectedTab.Controls[0] to WebBrowser and acts on it, so
 * each page must keep its browser at that index. Progress and completion events from all browsers
 * share the Loading and Done handlers, and Timer1 copies the selected browser's status text each
 * tick.
 */
using System;
using System.Windows.Forms;

namespace The_best_Search
{
    public partial class Form1 : Form
    {

        public Form1()
        {
            // Subscribed before InitializeComponent, so Form1_Load runs once the form loads and
            // the controls exist.
            Load += Form1_Load;

            tabCount = 0;
            InitializeComponent();
        }

        private void Loading(object sender, WebBrowserProgressChangedEventArgs e)
        {
            // Negative progress clamps to 0 and Value is capped at Maximum: with Maximum 100, a
            // current value of 150 becomes 100 and -1 becomes 0.
            ToolStripProgressBar1.Maximum = Math.Max(0, Convert.ToInt32(e.MaximumProgress));
            ToolStripProgressBar1.Value = Math.Min(Math.Max(0, Convert.ToInt32(e.CurrentProgress)), ToolStripProgressBar1.Maximum);
        }

        private void Done(object sender, WebBrowserDocumentCompletedEventArgs e)
        {
            WebBrowser wb = (WebBrowser)sender;
            // Background tabs get their titles too, but only the selected tab updates the address
            // box.
            wb.Parent.Text = wb.DocumentTitle;
            if (wb.Parent == TabControl1.SelectedTab)
            {
                TextBox1.Text = wb.Url.ToString();
            }
        }

        private void Timer1_Tick(object sender, EventArgs e)
        {
            ToolStripStatusLabel1.Text = ((WebBrowser)TabControl1.SelectedTab.Controls[0]).StatusText;
        }

        private void Form1_Load(object sender, EventArgs e)
        {
            WebBrowser wb = new WebBrowser();
            // The first page added becomes SelectedTab, which the next lines rely on.
            TabControl1.TabPages.Add("New Page");
            wb.Name = "Web Browser";
            wb.Dock = DockStyle.Fill;
            //Add it to the current tab page
            TabControl1.SelectedTab.Controls.Add(wb);
            wb.ProgressChanged += Loading;
            wb.DocumentCompleted += Done;
            tabCount++;
            wb.GoHome();
            // Enabled only after the first browser exists, since each tick reads Controls[0] of
            // the selected tab.
            Timer1.Enabled = true;
        }

        private void ДобавитьВкладкуToolStripMenuItem_Click(object sender, EventArgs e)
        {
            WebBrowser wb = new WebBrowser();
            TabControl1.TabPages.Add("New Page");
            // tabCount equals the new page's index: with two tabs open it is 2, the index of the
            // page just added.
            TabControl1.SelectTab(tabCount);//Make the new tab page as the current tab
            wb.Name = "Web Browser";
            wb.Dock = DockStyle.Fill;
            //Add it to the current tab page
            TabControl1.SelectedTab.Controls.Add(wb);
            wb.ProgressChanged += Loading;
            wb.DocumentCompleted += Done;
            tabCount++;
            wb.GoHome();
        }

        private void УбратьВкладкуToolStripMenuItem_Click(object sender, EventArgs e)
        {
            //Make sure at least one tab remains open
            if (TabControl1.TabPages.Count != 1)
            {
                //Remove the selected tab page
                TabPage page = TabControl1.SelectedTab;
                TabControl1.TabPages.RemoveAt(TabControl1.SelectedIndex);
                page.Dispose();
                // Selects the last remaining page: removing index 0 of three tabs selects index 1.
                TabControl1.SelectTab(TabControl1.TabPages.Count - 1);
                tabCount--;
            }
        }

        private void ДанныеСтраницыToolStripMenuItem_Click(object sender, EventArgs e)
        {
            ((WebBrowser)TabControl1.SelectedTab.Controls[0]).ShowPropertiesDialog();
        }

        private void Button1_Click(object sender, EventArgs e)
        {
            ((WebBrowser)TabControl1.SelectedTab.Controls[0]).GoBack();
        }

        private void Button2_Click(object sender, EventArgs e)
        {
            ((WebBrowser)TabControl1.SelectedTab.Controls[0]).GoForward();
        }

        private void Button3_Click(object sender, EventArgs e)
        {
            ((WebBrowser)TabControl1.SelectedTab.Controls[0]).Refresh();
        }

        private void Button4_Click(object sender, EventArgs e)
        {
            ((WebBrowser)TabControl1.SelectedTab.Controls[0]).Stop();
        }

        private void Button5_Click(object sender, EventArgs e)
        {
            ((WebBrowser)TabControl1.SelectedTab.Controls[0]).GoHome();
        }

        private void Button6_Click(object sender, EventArgs e)
        {
            ((WebBrowser)TabControl1.SelectedTab.Controls[0]).Navigate(TextBox1.Text);
        }

        /// <summary>
        /// Kept equal to TabPages.Count by every add and remove.
        /// </summary>
        private int tabCount;
    }
}
