using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading;
using System.Windows.Forms;

namespace Fallen_Evolution_Configuration.Tests
{
    /// <summary>
    /// Answers the message boxes that come up while an action runs, as a user would: a poller on
    /// a thread of its own clicks the given buttons in turn (a box past them gets its last button)
    /// and notes each box's caption.
    /// </summary>
    static class Dialogs
    {
        public static List<string> Answer(Action action, params string[] buttons)
        {
            List<string> captions = new List<string>();
            Queue<string> answers = new Queue<string>(buttons);
            HashSet<Form> seen = new HashSet<Form>();
            bool done = false;
            Thread poller = new Thread(() =>
            {
                while (!Volatile.Read(ref done))
                {
                    foreach (Form box in OpenForms().Where(f => f.GetType().Name == "MessageBoxForm" && f.IsHandleCreated && seen.Add(f)))
                    {
                        string wanted = answers.Count > 0 ? answers.Dequeue() : null;
                        lock (captions)
                            captions.Add(box.Text);
                        box.BeginInvoke((Action)(() =>
                        {
                            List<Button> choices = box.Controls.OfType<Button>().ToList();
                            (choices.FirstOrDefault(b => b.Text == wanted) ?? choices.Last()).PerformClick();
                        }));
                    }
                    Thread.Sleep(50);
                }
            });
            poller.Start();
            try
            {
                action();
            }
            finally
            {
                Volatile.Write(ref done, true);
                poller.Join();
            }
            return captions;
        }

        static List<Form> OpenForms()
        {
            try
            {
                return Application.OpenForms.Cast<Form>().ToList();
            }
            catch (Exception)
            {
                return new List<Form>();
            }
        }
    }
}
