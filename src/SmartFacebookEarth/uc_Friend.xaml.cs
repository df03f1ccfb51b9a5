/*
 * Code-behind for a user control whose constructor only loads its XAML-defined content through
 * InitializeComponent.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;

namespace SmartFacebookEarth
{
	public partial class uc_Friend : System.Windows.Controls.UserControl
	{
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public uc_Friend()
		{
			this.InitializeComponent();
		}
	}
}
