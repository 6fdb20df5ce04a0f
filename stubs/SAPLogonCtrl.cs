// Stand-in for SAP's logon ActiveX control (interop namespace SAPLogonCtrl), a Windows COM
// component that can't be had here. Sign-in is not rebuilt: any non-empty user with a non-empty
// password is accepted.
using System.Windows.Forms;

namespace SAPLogonCtrl
{
    public enum CRfcConnectionStatus
    {
        tloRfcNotConnected = 0,
        tloRfcConnected = 1
    }

    public class SAPLogonControl
    {
        public Connection NewConnection()
        {
            return new Connection();
        }
    }

    public class Connection
    {
        private string loggedOnUser = "";
        private string loggedOnPassword = "";

        public string User { get; set; } = "";
        public string Password { get; set; } = "";
        public CRfcConnectionStatus IsConnected { get; private set; }

        /// <summary>
        /// Unless bSilent, asks for user and password first, as the real control does; Cancel
        /// returns false.
        /// </summary>
        public bool Logon(int hWnd, bool bSilent)
        {
            if (!bSilent && !AskUser())
            {
                return false;
            }
            bool accepted = !string.IsNullOrEmpty(User) && !string.IsNullOrEmpty(Password);
            IsConnected = accepted ? CRfcConnectionStatus.tloRfcConnected : CRfcConnectionStatus.tloRfcNotConnected;
            if (accepted)
            {
                loggedOnUser = User;
                loggedOnPassword = Password;
            }
            return accepted;
        }

        /// <summary>
        /// Disconnects and forgets the password, so the next logon needs it again.
        /// </summary>
        public void Logoff()
        {
            IsConnected = CRfcConnectionStatus.tloRfcNotConnected;
            Password = "";
        }

        /// <summary>
        /// Logs on again, silently, with the user and password of the last logon.
        /// </summary>
        public void Reconnect()
        {
            User = loggedOnUser;
            Password = loggedOnPassword;
            Logon(0, true);
        }

        private bool AskUser()
        {
            using (Form dialog = new Form())
            {
                TextBox user = new TextBox { Text = User, Left = 90, Top = 12, Width = 150 };
                TextBox password = new TextBox { Text = Password, Left = 90, Top = 40, Width = 150, PasswordChar = '*' };
                Button ok = new Button { Text = "OK", Left = 84, Top = 72, DialogResult = DialogResult.OK };
                Button cancel = new Button { Text = "Cancel", Left = 165, Top = 72, DialogResult = DialogResult.Cancel };
                dialog.Text = "SAP Logon";
                dialog.ClientSize = new System.Drawing.Size(255, 106);
                dialog.FormBorderStyle = FormBorderStyle.FixedDialog;
                dialog.StartPosition = FormStartPosition.CenterScreen;
                dialog.AcceptButton = ok;
                dialog.CancelButton = cancel;
                dialog.Controls.AddRange(new Control[] {
                    new Label { Text = "User", Left = 12, Top = 15, Width = 70 }, user,
                    new Label { Text = "Password", Left = 12, Top = 43, Width = 70 }, password, ok, cancel });
                if (dialog.ShowDialog() != DialogResult.OK)
                {
                    return false;
                }
                User = user.Text;
                Password = password.Text;
                return true;
            }
        }
    }
}
