// Stand-in for the Facebook client library (facebook.Components), which no package registry
// serves: only the members that SmartFacebookEarth calls. It posts nothing; what is sent is
// appended to notifications.txt beside the program.
using System;
using System.IO;

namespace facebook.Components
{
    public class FacebookService
    {
        public readonly notifications notifications = new notifications();
    }

    public class notifications
    {
        public void send(string to_ids, string notification)
        {
            File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "notifications.txt"), to_ids + "\t" + notification + Environment.NewLine);
        }
    }
}
