// Stand-in for WMProEdt.exe, the Windows Media profile editor that DoodleIt's installer put into
// DoodleIt\Profiles; the real program can't be had here. It opens one window that says so, and
// edits nothing.
using System.Windows.Forms;

static class WMProEdt
{
    static void Main()
    {
        var form = new Form { Text = "Profile Editor", Width = 420, Height = 120 };
        form.Controls.Add(new Label { Text = "This window stands in for the Windows Media profile editor. Nothing is edited here.", Dock = DockStyle.Fill });
        Application.Run(form);
    }
}
