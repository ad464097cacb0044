using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

namespace PCS1121.Tests
{
    /// <summary>Drives the real form as a person would: shows it, clicks, and answers the message boxes.</summary>
    internal static class Ui
    {
        static Ui()
        {
            // An exception in an event handler fails the test instead of opening a dialog nobody answers.
            System.Windows.Forms.Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException);
        }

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
            Click(control, () => ((IButtonControl)control).PerformClick());
        }

        public static void Click(Control control, Action click)
        {
            for (Control c = control; c != null; c = c.Parent)
            {
                if (c is TabPage page && page.Parent is TabControl tabs && tabs.TabPages.Contains(page))
                    tabs.SelectedTab = page;
            }
            Pump();
            click();
            Pump();
        }

        /// <summary>Types the text into the control as the keyboard does, one WM_CHAR message a key, giving it the focus first.</summary>
        public static void Type(Control control, string text)
        {
            if (!control.Focused)
                Click(control, () => control.Focus());
            foreach (char key in text)
                Send(control, 0x0102, (IntPtr)key, IntPtr.Zero);
            Pump();
        }

        /// <summary>Sends the control a window message through Mono's own message path.</summary>
        public static void Send(Control control, int message, IntPtr wParam, IntPtr lParam)
        {
            var assembly = typeof(Control).Assembly;
            var type = assembly.GetType("System.Windows.Forms.Msg");
            assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("SendMessage", BindingFlags.NonPublic | BindingFlags.Static,
                null, new[] { typeof(IntPtr), type, typeof(IntPtr), typeof(IntPtr) }, null)
                .Invoke(null, new object[] { control.Handle, Enum.ToObject(type, message), wParam, lParam });
        }

        /// <summary>Clicks a row of a grid, as a person picks it.</summary>
        public static void ClickRow(DataGridView grid, int row, int column = 1)
        {
            Click(grid, () =>
            {
                grid.CurrentCell = grid.Rows[row].Cells[column];
                typeof(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic | BindingFlags.Instance)
                    .Invoke(grid, new object[] { new DataGridViewCellEventArgs(column, row) });
            });
        }

        /// <summary>
        /// Runs the action and answers each message box with the next DialogResult among the
        /// answers (the last one again when they run out, OK when there is none) and each file
        /// dialog with the next path among them ("" cancels). Returns the texts of the message boxes.
        /// </summary>
        public static List<string> Answer(Action action, params object[] answers)
        {
            var texts = new List<string>();
            var results = new Queue<DialogResult>(answers.OfType<DialogResult>());
            var paths = new Queue<string>(answers.OfType<string>());
            var last = DialogResult.OK;
            var timer = new Timer { Interval = 50 };
            timer.Tick += (sender, e) =>
            {
                foreach (Form open in new List<Form>(EnumerateOpenForms()))
                {
                    if (!open.Visible)
                        continue;
                    if (open.GetType().Name == "MessageBoxForm")
                    {
                        texts.Add((string)Private(open, "msgbox_text"));
                        last = results.Count > 0 ? results.Dequeue() : last;
                        open.DialogResult = last;
                    }
                    else if (open.GetType().Name == "DialogForm" && Private(open, "owner") is FileDialog dialog)
                    {
                        var path = paths.Count > 0 ? paths.Dequeue() : "";
                        if (path == "")
                        {
                            ((Button)Private(dialog, "cancelButton")).PerformClick();
                            continue;
                        }
                        ((ComboBox)Private(dialog, "fileNameComboBox")).Text = path;
                        ((Button)Private(dialog, "openSaveButton")).PerformClick();
                    }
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

        private static object Private(object owner, string name)
        {
            for (Type type = owner.GetType(); type != null; type = type.BaseType)
            {
                var field = type.GetField(name, BindingFlags.NonPublic | BindingFlags.Instance);
                if (field != null)
                    return field.GetValue(owner);
            }
            return null;
        }

        private static IEnumerable<Form> EnumerateOpenForms()
        {
            foreach (Form open in Application.OpenForms)
                yield return open;
        }
    }
}
