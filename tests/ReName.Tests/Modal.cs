using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace ReName.Tests
{
    // Closes the message boxes and dialogs that an action opens, so that no test waits on one.
    internal static class Modal
    {
        // Runs the action; each modal window it opens is handed to answer (by default it is
        // closed) and the text of each message box is returned.
        public static List<string> Run(Action action, Action<Form> answer = null)
        {
            var texts = new List<string>();
            using (var timer = new Timer { Interval = 50 })
            {
                timer.Tick += (sender, e) =>
                {
                    foreach (Form form in Application.OpenForms.Cast<Form>().Where(form => form.Modal).ToList())
                    {
                        // Mono's message box draws its text and keeps it in this field.
                        FieldInfo text = form.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic);
                        if (text != null)
                        {
                            texts.Add((string)text.GetValue(form));
                            form.Close();
                        }
                        else
                        {
                            (answer ?? (dialog => dialog.Close()))(form);
                        }
                    }
                };
                timer.Start();
                action();
            }
            return texts;
        }

        public static void DoubleClick(Control control)
        {
            typeof(Control).GetMethod("OnDoubleClick", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { EventArgs.Empty });
        }

        public static Control Find(Form form, string name)
        {
            return form.Controls.Find(name, true).Single();
        }
    }
}
