// Test harness: every form runs on one thread of its own, as in the program; the modal dialogs
// that a click opens are closed from a timer, and what they said is recorded.
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Runtime.ExceptionServices;
using System.Threading;
using System.Windows.Forms;

public static class TestMain
{
    public static int Main(string[] args)
    {
        int rc = Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult();
        // Mono aborts when the runner's pool threads are still starting timers at exit.
        Thread.Sleep(300);
        return rc;
    }
}

public static class Ui
{
    static readonly BlockingCollection<Action> work = new BlockingCollection<Action>();
    static readonly Thread uiThread = StartThread();

    static Thread StartThread()
    {
        var t = new Thread(() => { foreach (var a in work.GetConsumingEnumerable()) a(); }) { IsBackground = true };
        t.Start();
        return t;
    }

    /// <summary>Runs body on the forms' thread and rethrows what it threw.</summary>
    public static void Run(Action body)
    {
        ExceptionDispatchInfo err = null;
        using (var done = new ManualResetEventSlim())
        {
            work.Add(() =>
            {
                try { body(); }
                catch (Exception ex) { err = ExceptionDispatchInfo.Capture(ex); }
                // A test that failed half-way leaves no window for the next one.
                foreach (var f in Application.OpenForms.Cast<Form>().ToList()) f.Dispose();
                done.Set();
            });
            done.Wait();
        }
        err?.Throw();
    }

    /// <summary>Lets the form's thread handle what is waiting, for about ms milliseconds.</summary>
    public static void Pump(int ms)
    {
        var stopAt = DateTime.Now.AddMilliseconds(ms);
        do { Application.DoEvents(); Thread.Sleep(10); } while (DateTime.Now < stopAt);
    }

    /// <summary>Calls a member that the program keeps private.</summary>
    public static object Call(object target, string name, params object[] args)
    {
        var m = target.GetType().GetMethod(name, BindingFlags.Instance | BindingFlags.Static | BindingFlags.NonPublic | BindingFlags.Public);
        try { return m.Invoke(target, args); }
        catch (TargetInvocationException ex) { ExceptionDispatchInfo.Capture(ex.InnerException).Throw(); throw; }
    }

    public static T Field<T>(object target, string name) =>
        (T)target.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public).GetValue(target);
}

/// <summary>Closes each modal dialog that opens while it lives, from the dialog's own loop.</summary>
public sealed class DialogCloser : IDisposable
{
    public readonly List<string> Messages = new List<string>();
    readonly DialogResult answer;
    readonly Action<Form> handle;
    readonly HashSet<Form> seen = new HashSet<Form>();
    readonly System.Threading.Timer timer;

    /// <param name="handle">Does what a user does in the dialog; by default it is answered.</param>
    public DialogCloser(DialogResult answer = DialogResult.OK, Action<Form> handle = null)
    {
        this.answer = answer;
        this.handle = handle;
        timer = new System.Threading.Timer(OnTick, null, 50, 50);
    }

    // Polls from a pool thread, so a dialog that the handler opens is closed as well.
    void OnTick(object state)
    {
        lock (seen)
        {
            foreach (var f in Application.OpenForms.Cast<Form>().ToList())
            {
                if (!f.Modal || !f.Visible || !f.IsHandleCreated || !seen.Add(f)) continue;
                f.BeginInvoke(new Action(() =>
                {
                    var text = f.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic);
                    Messages.Add(text == null ? f.Text : (string)text.GetValue(f));
                    if (handle != null) handle(f); else f.DialogResult = answer;
                }));
            }
        }
    }

    public void Dispose() => timer.Dispose();
}
