using System.ComponentModel;
using System.CodeDom.Compiler;
using System.Diagnostics;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;

namespace SquareInteger
{
	[EditorBrowsable(EditorBrowsableState.Advanced)]
	internal sealed class Settings : System.Configuration.ApplicationSettingsBase
	{
		private static Settings defaultInstance = new Settings();

        [DebuggerNonUserCode]
        public Settings() : base()
        {
        }
        public static Settings Default
        {
            get
            {
                return defaultInstance;
            }
        }
    }
}

namespace SquareInteger.My
{
	[HideModuleName()]
	[global::System.Diagnostics.DebuggerNonUserCode()]
	[global::Microsoft.VisualBasic.CompilerServices.StandardModule()]
	internal sealed class MySettingsProperty
	{
		[global::System.ComponentModel.Design.HelpKeyword("My.Settings")]
		internal static global::SquareInteger.Settings Settings
		{
			get
			{
				return global::SquareInteger.Settings.Default;
			}
		}
	}
}
