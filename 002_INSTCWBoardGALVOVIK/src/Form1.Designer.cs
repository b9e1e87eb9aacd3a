namespace INST_CWBoardGALVOVIK
{
[Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
public partial class Form1 : System.Windows.Forms.Form
{

	// Form overrides dispose to clean up the component list.
	[System.Diagnostics.DebuggerNonUserCode()]
	protected override void Dispose(bool disposing)
	{
		try
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
		}
		finally
		{
			base.Dispose(disposing);
		}
	}

	//Required by the Windows Form Designer

	private System.ComponentModel.IContainer components;
	[System.Runtime.CompilerServices.AccessedThroughProperty("Button1")]
	private System.Windows.Forms.Button _Button1;

	internal virtual System.Windows.Forms.Button Button1
	{
		get
		{
			return _Button1;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			System.EventHandler eventHandler = Button1_Click;
			if (_Button1 != null)
			{
				_Button1.Click -= eventHandler;
			}
			_Button1 = value;
			if (_Button1 != null)
			{
				_Button1.Click += eventHandler;
			}
		}
	}
	[System.Runtime.CompilerServices.AccessedThroughProperty("Button2")]
	private System.Windows.Forms.Button _Button2;

	internal virtual System.Windows.Forms.Button Button2
	{
		get
		{
			return _Button2;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			System.EventHandler eventHandler = Button2_Click;
			if (_Button2 != null)
			{
				_Button2.Click -= eventHandler;
			}
			_Button2 = value;
			if (_Button2 != null)
			{
				_Button2.Click += eventHandler;
			}
		}
	}
	[System.Runtime.CompilerServices.AccessedThroughProperty("TextBox1")]
	private System.Windows.Forms.TextBox _TextBox1;

	internal virtual System.Windows.Forms.TextBox TextBox1
	{
		get
		{
			return _TextBox1;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_TextBox1 = value;
		}
	}
	[System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
	private System.Windows.Forms.Label _Label1;

	internal virtual System.Windows.Forms.Label Label1
	{
		get
		{
			return _Label1;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_Label1 = value;
		}
	}
	[System.Runtime.CompilerServices.AccessedThroughProperty("Timer1")]
	private System.Windows.Forms.Timer _Timer1;

	internal virtual System.Windows.Forms.Timer Timer1
	{
		get
		{
			return _Timer1;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			System.EventHandler eventHandler = Timer1_Tick;
			if (_Timer1 != null)
			{
				_Timer1.Tick -= eventHandler;
			}
			_Timer1 = value;
			if (_Timer1 != null)
			{
				_Timer1.Tick += eventHandler;
			}
		}
	}
	[System.Runtime.CompilerServices.AccessedThroughProperty("Process1")]
	private System.Diagnostics.Process _Process1;

	internal virtual System.Diagnostics.Process Process1
	{
		get
		{
			return _Process1;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			_Process1 = value;
		}
	}
	[System.Runtime.CompilerServices.AccessedThroughProperty("Process2")]
	private System.Diagnostics.Process _Process2;

	internal virtual System.Diagnostics.Process Process2
	{
		get
		{
			return _Process2;
		}
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			System.EventHandler eventHandler = Process2_Exited;
			if (_Process2 != null)
			{
				_Process2.Exited -= eventHandler;
			}
			_Process2 = value;
			if (_Process2 != null)
			{
				_Process2.Exited += eventHandler;
			}
		}
	}

	//NOTE: The following procedure is required by the Windows Form Designer
	//It can be modified using the Windows Form Designer.  
	//Do not modify it using the code editor.
	[System.Diagnostics.DebuggerStepThrough()]
	private void InitializeComponent()
	{
		components = new System.ComponentModel.Container();
		Button1 = new System.Windows.Forms.Button();
		Button2 = new System.Windows.Forms.Button();
		TextBox1 = new System.Windows.Forms.TextBox();
		Label1 = new System.Windows.Forms.Label();
		Timer1 = new System.Windows.Forms.Timer(components);
		Process1 = new System.Diagnostics.Process();
		Process2 = new System.Diagnostics.Process();
		SuspendLayout();
		//
		//Button1
		//
		Button1.BackColor = System.Drawing.Color.Green;
		Button1.Font = new System.Drawing.Font("ＭＳ ゴシック", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 128);
		Button1.ForeColor = System.Drawing.Color.Yellow;
		Button1.Location = new System.Drawing.Point(127, 387);
		Button1.Name = "Button1";
		Button1.Size = new System.Drawing.Size(179, 39);
		Button1.TabIndex = 0;
		Button1.Text = "INSTALL START";
		Button1.UseVisualStyleBackColor = false;
		//
		//Button2
		//
		Button2.BackColor = System.Drawing.Color.Green;
		Button2.Font = new System.Drawing.Font("ＭＳ ゴシック", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 128);
		Button2.ForeColor = System.Drawing.Color.Yellow;
		Button2.Location = new System.Drawing.Point(518, 387);
		Button2.Name = "Button2";
		Button2.Size = new System.Drawing.Size(123, 39);
		Button2.TabIndex = 1;
		Button2.Text = "END";
		Button2.UseVisualStyleBackColor = false;
		//
		//TextBox1
		//
		TextBox1.ForeColor = System.Drawing.Color.Red;
		TextBox1.Location = new System.Drawing.Point(64, 303);
		TextBox1.Name = "TextBox1";
		TextBox1.Size = new System.Drawing.Size(305, 19);
		TextBox1.TabIndex = 2;
		//
		//Label1
		//
		Label1.AutoSize = true;
		Label1.Font = new System.Drawing.Font("ＭＳ 明朝", 14.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 128);
		Label1.ForeColor = System.Drawing.Color.Blue;
		Label1.Location = new System.Drawing.Point(22, 27);
		Label1.Name = "Label1";
		Label1.Size = new System.Drawing.Size(863, 171);
		Label1.TabIndex = 3;
		Label1.Text = "このコンピュータに初めてCWBOARDをインストールする場合は\r\n全てのファイルを新たにC:\\KKCWに作成します。\r\n\r\nインストールが二回目以上の場合は、自動的にCWBOARD本体のみインストールされます。\r\n本体以外の記録用ファイルに書き込みする事はありません。\r\n\r\nINSTALLボタンを押すとインストールが始まりますので、後は指示に従ってインストールを\r\n行って下さい。\r\n\r\n";
		//
		//Process1
		//
		Process1.StartInfo.Domain = "";
		Process1.StartInfo.LoadUserProfile = false;
		Process1.StartInfo.Password = null;
		Process1.StartInfo.StandardErrorEncoding = null;
		Process1.StartInfo.StandardOutputEncoding = null;
		Process1.StartInfo.UserName = "";
		Process1.SynchronizingObject = this;
		//
		//Process2
		//
		Process2.StartInfo.Domain = "";
		Process2.StartInfo.LoadUserProfile = false;
		Process2.StartInfo.Password = null;
		Process2.StartInfo.StandardErrorEncoding = null;
		Process2.StartInfo.StandardOutputEncoding = null;
		Process2.StartInfo.UserName = "";
		Process2.SynchronizingObject = this;
		//
		//Form1
		//
		AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 12.0f);
		AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
		BackColor = System.Drawing.Color.FromArgb(192, 255, 192);
		ClientSize = new System.Drawing.Size(910, 478);
		Controls.Add(Label1);
		Controls.Add(TextBox1);
		Controls.Add(Button2);
		Controls.Add(Button1);
		Name = "Form1";
		Text = "一括インストールします";
		ResumeLayout(false);
		PerformLayout();
	}

}
}
