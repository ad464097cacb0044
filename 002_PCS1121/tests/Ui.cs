using System;
using System.Collections.Generic;
using System.Reflection;
using System.Windows.Forms;

namespace PCS1121.Tests
{
    /// <summary>Drives the real form as a person would: shows it, clicks, and answers the message boxes.</summary>
    internal static class Ui
    {
        public static MainForm Start()
        {
            var form = new MainForm();
            form.Show();
            Pump();
            return form;
        }

        public static void Pump()
        {
            for (int i = 0; i < 5; i++)
                Application.DoEvents();
        }

        /// <summary>A private member of the form, for what the program keeps out of sight.</summary>
        public static T Field<T>(MainForm form, string name)
        {
            return (T)typeof(MainForm).GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);
        }

        /// <summary>Shows the pages that hold the control, then clicks it.</summary>
        public static void Click(Control control)
        {
            for (Control c = control; c != null; c = c.Parent)
            {
                if (c is TabPage page && page.Parent is TabControl tabs && tabs.TabPages.Contains(page))
                    tabs.SelectedTab = page;
            }
            Pump();
            ((IButtonControl)control).PerformClick();
            Pump();
        }

        /// <summary>
        /// Runs the action and answers each message box it shows with the next answer (the last
        /// one again when they run out); returns the texts of the message boxes in order.
        /// </summary>
        public static List<string> Answer(Action action, params DialogResult[] answers)
        {
            var texts = new List<string>();
            var timer = new Timer { Interval = 50 };
            timer.Tick += (sender, e) =>
            {
                foreach (Form open in new List<Form>(EnumerateOpenForms()))
                {
                    if (open.GetType().Name != "MessageBoxForm" || !open.Visible)
                        continue;
                    texts.Add((string)open.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(open));
                    open.DialogResult = answers.Length == 0 ? DialogResult.OK : answers[Math.Min(texts.Count, answers.Length) - 1];
                }
            };
            timer.Start();
            try
            {
                action();
                Pump();
            }
            finally
            {
                timer.Stop();
            }
            return texts;
        }

        private static IEnumerable<Form> EnumerateOpenForms()
        {
            foreach (Form open in Application.OpenForms)
                yield return open;
        }
    }
}
