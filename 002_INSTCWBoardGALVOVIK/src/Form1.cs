/*
 * Installs the program into a fixed folder and puts a desktop shortcut to it. INSTALL START copies
 * files and then writes the shortcut: all seven files on a first install, when the folder is
 * missing, and only the program and its help file otherwise. It also starts the timer, whose ticks
 * fill a block bar in the text box and, after fifteen, hand over to ENDTELL. ENDTELL asks whether
 * to run the bundled framework web installer. Yes launches it and closes the form when it exits;
 * No shows a final message and closes.
 */
#region

using System;
using System.ComponentModel;
using System.IO;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using IWshRuntimeLibrary;
using INST_CWBoardGALVOVIK.My;

#endregion

namespace INST_CWBoardGALVOVIK
{
    public partial class Form1
    {
        public int endTimer1;

        public int progressTicks;

        public Form1()
        {
            endTimer1 = 0;
            progressTicks = 0;
            InitializeComponent();
        }

        private void Button1_Click(object sender, EventArgs e)
        {
            string CurrentPath, ExecPath;
            WshShell WSScript;
            IWshShortcut objShortcut;
            string LinkFile;
            // Sources come from the process working directory, not the installer's own folder, so
            // the files must sit in the current directory. A missing source makes CopyFile throw
            // out of this handler.
            CurrentPath = Directory.GetCurrentDirectory();
            ExecPath = @"C:\KKCW";
            // Only the folder's existence decides first install versus update. On an update the
            // data, log and memo files are not copied, so existing records stay as they are.
            if (!Directory.Exists(ExecPath))
            {
                // The folder is created before any copy. If a copy then fails, the folder stays
                // and a later click takes the update branch.
                Directory.CreateDirectory(ExecPath);
                Timer1.Start();
                MyProject.Computer.FileSystem.CopyFile(CurrentPath + @"\CWBoardGALVOVIK.exe", @"C:\KKCW\CWBoardGALVOVIK.exe", true);
                MyProject.Computer.FileSystem.CopyFile(CurrentPath + @"\HOWTOUSEFILE.rtf",
                            @"C:\KKCW\HOWTOUSEFILE.rtf", true);
                MyProject.Computer.FileSystem.CopyFile(CurrentPath + @"\icocw.ico", @"C:\KKCW\icocw.ico", true);
                MyProject.Computer.FileSystem.CopyFile(CurrentPath + @"\KKDATA.txt", @"C:\KKCW\KKDATA.txt", true);
                MyProject.Computer.FileSystem.CopyFile(CurrentPath + @"\LOGFILE.rtf", @"C:\KKCW\LOGFILE.rtf", true);
                MyProject.Computer.FileSystem.CopyFile(CurrentPath + @"\MEMOFILE.rtf", @"C:\KKCW\MEMOFILE.rtf", true);
                MyProject.Computer.FileSystem.CopyFile(CurrentPath + @"\NDP452-KB2901954-Web.exe", @"C:\KKCW\NDP452-KB2901954-Web.exe", true);
                
            }
            else
            {
                Timer1.Start();
                MyProject.Computer.FileSystem.CopyFile(CurrentPath + @"\CWBoardGALVOVIK.exe", @"C:\KKCW\CWBoardGALVOVIK.exe", true);
                MyProject.Computer.FileSystem.CopyFile(CurrentPath + @"\HOWTOUSEFILE.rtf",
                            @"C:\KKCW\HOWTOUSEFILE.rtf", true);
            }
          
            LinkFile = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) + @"\CWBoardGALVOVIK.lnk";
            WSScript = new WshShell();
            // CreateShortcut builds the link in memory; nothing reaches the desktop until Save.
            objShortcut = (IWshShortcut)WSScript.CreateShortcut(LinkFile);
            objShortcut.TargetPath = @"C:\KKCW\CWBoardGALVOVIK.exe";
            // This is the installer's startup folder, not C:\KKCW.
            objShortcut.WorkingDirectory = Application.StartupPath;
            objShortcut.WindowStyle = 1;
            objShortcut.Description = "CWBoardGALVOVIK";
            objShortcut.IconLocation = @"c:\KKCW\icocw.ico";

            objShortcut.Save();
            // Releases the shortcut's COM wrapper now rather than at finalization.
            if (Marshal.IsComObject(objShortcut)) Marshal.ReleaseComObject(objShortcut);
        }

        /// <summary>
        /// Each tick adds two blocks to the text box; after the 15th tick the timer stops, the count
        /// starts over for another INSTALL START, and the closing dialog opens, so the bar ends at
        /// 30 blocks. The bar runs on a timer and does not follow the copies, which have already
        /// finished by the time the first tick runs.
        /// </summary>
        private void Timer1_Tick(object sender, EventArgs e)
        {
            TextBox1.Text = TextBox1.Text + "■■";
            progressTicks++;
            if (progressTicks == 15)
            {
                Timer1.Stop();
                progressTicks = 0;
                ENDTELL();
           }
        }

        public void ENDTELL()
        {
            DialogResult result;
            result = MessageBox.Show("CWBOARDKK10に必要なすべてのファイルが正常にインストールされました。デスクトップにアイコンが作成されました。"
                           + "  この後ですが、お使いのパソコンにvisual Basicがインストールされてる場合、インストール作業は此処で全て終了となります。\r\n"
                           + "もし、お使いのパソコンにVisual Basicがインストールされてない場合は、FRAMEWORK4.5.2をインターネットからインストールする必要があります。\r\n"
                           + "ここで、インターネットからFRAMEWORK4.5.2をインストールする時は、はいを、インストールする必要が無い場合は、いいえをクリックして下さい。", "この後のインストールについて", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1);

            if(result == DialogResult.Yes)
            {
                // Exited fires only if EnableRaisingEvents is set before Start. The designer's
                // SynchronizingObject runs Process2_Exited on the UI thread, which lets it close
                // the form. The form stays open while the framework installer runs.
                Process2.StartInfo.FileName = @"C:\KKCW" + @"\NDP452-KB2901954-Web.exe";
                Process2.EnableRaisingEvents = true;
                Process2.Start();
            }
            else if (result == DialogResult.No)
            {
                MessageBox.Show("これでCWBOARD本体のインストール作業は終了しました。あとは、CWBOARDに接続する、TUSB、RS232C、ARDOINOの個々の装置について、それぞれ付属の説明書に従ってパソコンにインストールを行って下さい。\r\n"
               + "それでCWBOARDのインストール作業は全部終了となります。");
                Close();

            }

        }

        private void Button2_Click(object sender, EventArgs e)
        {
            Close();
        }

        /// <summary>
        /// The exit code is not checked, so this message and Close follow any exit of the framework
        /// installer.
        /// </summary>
        private void Process2_Exited(object sender, EventArgs e)
        {
            MessageBox.Show("FRAMEWORK4.5.2のインストールが終了しました。この後ですが、CWBOARDに接続する、TUSB、RS232C、ARDOINOの個々の装置について、それぞれ付属の説明書に従ってパソコンにインストールを行って下さい。\r\n"
               + "それでCWBOARDのインストール作業は全部終了となります。 ");
            Close();
        }
    }
}
