using System;
using Microsoft.VisualBasic.ApplicationServices;

namespace The_best_Search.My
{
    // The program's application class: its start, with Form1 as the main form.
    internal class MyApplication : WindowsFormsApplicationBase
    {
        [STAThread]
        internal static void Main(string[] args)
        {
            MyProject.Application.Run(args);
        }

        protected override void OnCreateMainForm()
        {
            MainForm = new Form1();
        }
    }
}
