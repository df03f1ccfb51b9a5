/*
 * Fills the window with one card per friend from the Facebook service, then loads the local
 * index.htm into the browser, whose scripts share this window and service.
 */
using System;
using System.Windows;
using System.Windows.Media.Imaging;
using facebook.Components;

namespace SmartFacebookEarth
{
    public partial class MainWindow : Window
    {
        public MainWindow()
        {
            this.InitializeComponent();
            Uri home = new Uri(AppDomain.CurrentDomain.BaseDirectory);
            FacebookService facebookservice1 = new FacebookService();
            browser.ObjectForScripting = new ObjectForScripting(this, facebookservice1);
            foreach (string[] friend in facebookservice1.getfriends())
            {
                uc_Friend card = new uc_Friend();
                card.txtname.Text = friend[1];
                // Relative picture paths resolve against the program folder; an absolute URL in
                // friend[2] replaces that base.
                card.img1.Source = new BitmapImage(new Uri(home, friend[2]));
                card.txtAbout.Text = friend[3];
                pnlFriends.Children.Add(card);
            }
            browser.Navigate(new Uri(home, "index.htm"));
        }
    }
}
