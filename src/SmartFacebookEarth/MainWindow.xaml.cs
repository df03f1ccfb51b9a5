using System;
using System.IO;
using System.Windows;
using facebook.Components;

namespace SmartFacebookEarth
{
    public partial class MainWindow : Window
    {
        public MainWindow()
        {
            this.InitializeComponent();
            FacebookService facebookservice1 = new FacebookService();
            browser.ObjectForScripting = new ObjectForScripting(this, facebookservice1);
            browser.Navigate(new Uri(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "index.htm")));
        }
    }
}
