// Stand-in for the Facebook client library (facebook.Components), which no package registry
// serves: only the members that SmartFacebookEarth calls. It posts nothing; what is sent is
// appended to notifications.txt beside the program, and the friends are read from friends.txt.
using System;
using System.IO;
using System.Linq;

namespace facebook.Components
{
    public class FacebookService
    {
        public readonly notifications notifications = new notifications();

        // One string[] a friend: user id, name, picture (URL or path), about text.
        public string[][] getfriends()
        {
            return File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "friends.txt")).Select(line => line.Split('\t')).ToArray();
        }
    }

    public class notifications
    {
        public void send(string to_ids, string notification)
        {
            File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "notifications.txt"), to_ids + "\t" + notification + Environment.NewLine);
        }
    }
}
