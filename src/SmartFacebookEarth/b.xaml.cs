/*
 * Passes the typed text to SendMessage subscribers when Send is clicked, then closes.
 */
using System.Windows;

namespace SmartFacebookEarth
{
    public partial class b : Window
    {
        public event System.Action<string> SendMessage;

        public b()
        {
            this.InitializeComponent();
        }

        private void btnSend_Click(object sender, RoutedEventArgs e)
        {
            if (SendMessage != null)
            {
                SendMessage(txtmsg.Text);
            }
            // Closes even with no subscriber, dropping the text.
            this.Close();
        }
    }
}
