using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using INST_CWBoardGALVOVIK.My;
using Xunit;

// The tests change the current directory and the environment.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace INST_CWBoardGALVOVIK.Tests
{
    // Under Mono on Linux a backslash is no separator: the installer reads "<cwd>\file", a file of
    // that name in the parent of the current folder, and writes "C:\KKCW\file", a file of that name
    // in the current folder.
    public class InstallerTests : IDisposable
    {
        static readonly string[] Shipped = { "CWBoardGALVOVIK.exe", "HOWTOUSEFILE.rtf", "icocw.ico", "KKDATA.txt",
            "LOGFILE.rtf", "MEMOFILE.rtf", "NDP452-KB2901954-Web.exe" };
        readonly string oldDir = Directory.GetCurrentDirectory();
        readonly string root = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
        readonly string work, desktop;
        readonly Form1 form;
        readonly List<string> dialogs = new List<string>();
        string progressAtDialog;

        public InstallerTests()
        {
            work = Path.Combine(root, "setup");
            desktop = Path.Combine(root, "Desktop");
            Directory.CreateDirectory(work);
            Directory.CreateDirectory(desktop);
            foreach (var f in Shipped) File.WriteAllText(work + @"\" + f, "new " + f);
            Directory.SetCurrentDirectory(work);
            // Mono reads HOME once at start; the desktop folder follows XDG_DESKTOP_DIR at any time.
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", desktop);
            form = MyProject.Forms.Form1;
            form.Show();
        }

        public void Dispose()
        {
            form.Dispose();
            Directory.SetCurrentDirectory(oldDir);
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", null);
            Directory.Delete(root, true);
        }

        // Answers, in order, the dialogs that the code under test opens: Mono's MessageBox is a
        // modal Form listed in Application.OpenForms, and setting its DialogResult closes it.
        void Answer(params DialogResult[] answers)
        {
            Form last = null;
            var timer = new Timer { Interval = 50 };
            timer.Tick += (s, e) =>
            {
                var dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Modal && f != last);
                if (dialog == null) return;
                last = dialog;
                progressAtDialog = progressAtDialog ?? form.TextBox1.Text;
                dialogs.Add(dialog.Text);
                dialog.DialogResult = answers[dialogs.Count - 1];
                if (dialogs.Count == answers.Length) timer.Dispose();
            };
            timer.Start();
        }

        static void PumpUntil(Func<bool> done)
        {
            var clock = Stopwatch.StartNew();
            while (!done())
            {
                Assert.True(clock.Elapsed < TimeSpan.FromSeconds(20), "timed out");
                Application.DoEvents();
                System.Threading.Thread.Sleep(10);
            }
        }

        [Fact]
        public void FirstInstallCopiesAllFilesAndMakesTheShortcut()
        {
            form.Button1.PerformClick();

            Assert.True(Directory.Exists(@"C:\KKCW"));
            foreach (var f in Shipped) Assert.Equal("new " + f, File.ReadAllText(@"C:\KKCW\" + f));
            var shortcut = File.ReadAllText(desktop + @"\CWBoardGALVOVIK.lnk");
            Assert.Contains(@"TargetPath=C:\KKCW\CWBoardGALVOVIK.exe", shortcut);
        }

        [Fact]
        public void UpdateCopiesOnlyTheProgramAndHelp()
        {
            Directory.CreateDirectory(@"C:\KKCW");
            foreach (var f in Shipped) File.WriteAllText(@"C:\KKCW\" + f, "old " + f);

            form.Button1.PerformClick();

            foreach (var f in Shipped)
                Assert.Equal((f == "CWBoardGALVOVIK.exe" || f == "HOWTOUSEFILE.rtf" ? "new " : "old ") + f,
                    File.ReadAllText(@"C:\KKCW\" + f));
        }

        [Fact]
        public void ProgressThenNoShowsTheLastMessageAndCloses()
        {
            Answer(DialogResult.No, DialogResult.OK);
            form.Button1.PerformClick();
            PumpUntil(() => form.IsDisposed);

            Assert.Equal(new string('■', 30), progressAtDialog);
            Assert.Equal(new[] { "この後のインストールについて", "" }, dialogs);
        }

        [Fact]
        public void YesStartsTheFrameworkInstallerAndClosesWhenItExits()
        {
            // The stand-in: Mono starts C:\KKCW\X only if /KKCW/X exists, then runs mono on "C:\KKCW\X"
            // in the current folder, the copy the installer made there.
            var standIn = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NDP452-KB2901954-Web.exe");
            File.Copy(standIn, work + @"\NDP452-KB2901954-Web.exe", true);
            var madeRoot = !Directory.Exists("/KKCW");
            Directory.CreateDirectory("/KKCW");
            var madeFile = !File.Exists("/KKCW/NDP452-KB2901954-Web.exe");
            if (madeFile) File.Copy(standIn, "/KKCW/NDP452-KB2901954-Web.exe");
            try
            {
                Answer(DialogResult.Yes, DialogResult.OK);
                form.Button1.PerformClick();
                PumpUntil(() => form.IsDisposed);

                Assert.Equal(0, form.Process2.ExitCode);
                Assert.Equal(2, dialogs.Count);
            }
            finally
            {
                if (madeFile) File.Delete("/KKCW/NDP452-KB2901954-Web.exe");
                if (madeRoot) Directory.Delete("/KKCW");
            }
        }

        [Fact]
        public void EndCloses()
        {
            form.Button2.PerformClick();
            Assert.True(form.IsDisposed);
        }
    }
}
