/*
 * Turns a call with two coordinate pairs and a user id into a posted notification. SendMessage
 * stores an HTML link with the escaped values and the id, then shows a new b instance. When that
 * instance raises SendMessage with text, the handler sends the link plus that text to the stored
 * user through the FacebookService notifications API, so it relies on fields set earlier.
 */
using System.Windows;
using System.Windows.Controls;
using facebook.Components;

namespace SmartFacebookEarth
{
    [System.Runtime.InteropServices.ComVisibleAttribute(true)]
    public class ObjectForScripting
    {
        Window m_Window;
        FacebookService facebookservice1;

        public ObjectForScripting(Window w,FacebookService fs)
        {
            m_Window = w;
            facebookservice1 = fs;

        }

        private b m_msgfrm;
        private b msgfrm
        {
            get { return m_msgfrm; }
            // Unhooking the old instance first stops it from still calling msgfrm_SendMessage
            // after it is replaced.
            set
            {
                if (m_msgfrm != null)
                {
                    m_msgfrm.SendMessage -= msgfrm_SendMessage;
                }
                m_msgfrm = value;
                if (m_msgfrm != null)
                {
                    m_msgfrm.SendMessage += msgfrm_SendMessage;
                }
            }
        }
        public void SendMessage(string fromlat, string fromlon, string tolat, string tolon,string Userid)
        {
            msgcoords = "<a href=\"http://www.meetingmap.example/facebook/index.htm?FromLat=" + EncodeQueryValue(fromlat) + "&FromLon=" + EncodeQueryValue(fromlon) + "&ToLat=" + EncodeQueryValue(tolat) + "&ToLon=" + EncodeQueryValue(tolon) + "\">Meeting Point Routing Here</a>";
            User_id = Userid;
                       
            msgfrm = new b();
            msgfrm.ShowDialog();
        }
        string msgcoords;
        string User_id;
        private static string EncodeQueryValue(string value)
        {
            // Null becomes an empty string, and characters such as & or = are percent-encoded so
            // they cannot break the query.
            return System.Uri.EscapeDataString(value ?? string.Empty);
        }
        private void msgfrm_SendMessage(string msg)
        {
            string msgtopost = msgcoords + "\r\n" + msg;
            facebookservice1.notifications.send(User_id, msgtopost);

        }
    }

 }
