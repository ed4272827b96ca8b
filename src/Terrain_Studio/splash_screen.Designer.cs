using System;
using System.Runtime.CompilerServices;

namespace terrain_studio;

[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
public partial class splash_screen : global::System.Windows.Forms.Form
{

    // Form overrides dispose to clean up the component list.
    [global::System.Diagnostics.DebuggerNonUserCode]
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

    // Required by the Windows Form Designer
    private global::System.ComponentModel.IContainer components;

    [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
    [AccessedThroughProperty("PictureBox1")]
    private global::System.Windows.Forms.PictureBox _PictureBox1;

    [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
    [AccessedThroughProperty("Timer1")]
    private global::System.Windows.Forms.Timer _Timer1;

    [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
    [AccessedThroughProperty("Label1")]
    private global::System.Windows.Forms.Label _Label1;

    [global::System.Diagnostics.DebuggerStepThrough]
    private void InitializeComponent()
    {
        components = new global::System.ComponentModel.Container();
        global::System.ComponentModel.ComponentResourceManager resources = new global::System.ComponentModel.ComponentResourceManager(typeof(splash_screen));
        PictureBox1 = new global::System.Windows.Forms.PictureBox();
        Timer1 = new global::System.Windows.Forms.Timer(components);
        Label1 = new global::System.Windows.Forms.Label();
        ((global::System.ComponentModel.ISupportInitialize)PictureBox1).BeginInit();
        SuspendLayout();
        // 
        // PictureBox1
        // 
        PictureBox1.Dock = global::System.Windows.Forms.DockStyle.Fill;
        PictureBox1.Image = (global::System.Drawing.Image)resources.GetObject("PictureBox1.Image");
        PictureBox1.Location = new global::System.Drawing.Point(0, 0);
        PictureBox1.Name = "PictureBox1";
        PictureBox1.Size = new global::System.Drawing.Size(900, 500);
        PictureBox1.SizeMode = global::System.Windows.Forms.PictureBoxSizeMode.StretchImage;
        PictureBox1.TabIndex = 0;
        PictureBox1.TabStop = false;
        // 
        // Timer1
        // 
        Timer1.Enabled = true;
        // 
        // Label1
        // 
        Label1.AutoSize = true;
        Label1.Location = new global::System.Drawing.Point(266, 160);
        Label1.Name = "Label1";
        Label1.Size = new global::System.Drawing.Size(19, 13);
        Label1.TabIndex = 1;
        Label1.Text = "00";
        Label1.Visible = false;
        // 
        // splash_screen
        // 
        AutoScaleDimensions = new global::System.Drawing.SizeF(6.0f, 13.0f);
        AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
        BackColor = global::System.Drawing.Color.Black;
        ClientSize = new global::System.Drawing.Size(900, 500);
        Controls.Add(Label1);
        Controls.Add(PictureBox1);
        FormBorderStyle = global::System.Windows.Forms.FormBorderStyle.None;
        Icon = (global::System.Drawing.Icon)resources.GetObject("$this.Icon");
        Name = "splash_screen";
        StartPosition = global::System.Windows.Forms.FormStartPosition.CenterScreen;
        Text = "splash_screen";
        ((global::System.ComponentModel.ISupportInitialize)PictureBox1).EndInit();
        ResumeLayout(false);
        PerformLayout();
    }

    [global::System.Runtime.InteropServices.DllImport("dwmapi.dll")]
    public static extern int DwmExtendFrameIntoClientArea(global::System.IntPtr hWnd, ref MARGINS pMarInset);
    public struct MARGINS
    {
        public int cxLeftWidth;
        public int cxRightWidth;
        public int cyTopHeight;
        public int cyBottomHeight;
    }

    [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
    internal virtual global::System.Windows.Forms.PictureBox PictureBox1
    {
        get { return _PictureBox1; }
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
        set
        {
            _PictureBox1 = value;
        }
    }

    [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
    internal virtual global::System.Windows.Forms.Timer Timer1
    {
        get { return _Timer1; }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (_Timer1 != null)
                _Timer1.Tick -= Timer1_Tick;
            _Timer1 = value;
            if (_Timer1 != null)
                _Timer1.Tick += Timer1_Tick;
        }
    }

    [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
    internal virtual global::System.Windows.Forms.Label Label1
    {
        get { return _Label1; }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Label1 = value;
        }
    }
}
