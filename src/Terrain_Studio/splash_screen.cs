/*
 * Shows a borderless splash with its frame extended over the client area, counts timer ticks in a
 * hidden label, then shows the shared Interfaz form and hides itself.
 */
using System;

namespace terrain_studio;

public partial class splash_screen
{
    public splash_screen()
    {
        Load += splash_screen_Load;
        InitializeComponent();
    }

    private void splash_screen_Load(object sender, EventArgs e)
    {
        var m = default(MARGINS);
        // Margins of 1000 on each side exceed the 900x500 client size, so the frame covers it all.
        m.cxLeftWidth = 1000;
        m.cxRightWidth = 1000;
        m.cyTopHeight = 1000;
        m.cyBottomHeight = 1000;
        DwmExtendFrameIntoClientArea(Handle, ref m);
    }

    private void Timer1_Tick(object sender, EventArgs e)
    {
        Timer1.Interval = 1;
        Label1.Text = (int.Parse(Label1.Text) + 1).ToString();
        // Text starts at "00", so this matches on the 500th tick.
        if (Label1.Text == "500")
        {
            My.MyProject.Forms.Interfaz.Show();
            Hide();
        }
    }
}
