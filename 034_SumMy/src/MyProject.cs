using System;
using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.ApplicationServices;
using Microsoft.VisualBasic.CompilerServices;

namespace Sum.My
{
    [EditorBrowsable(EditorBrowsableState.Never)]
    [GeneratedCode("MyTemplate", "8.0.0.0")]
    internal class MyApplication : ConsoleApplicationBase
    {
        [DebuggerNonUserCode]
        public MyApplication() { }
    }

    [EditorBrowsable(EditorBrowsableState.Never)]
    [GeneratedCode("MyTemplate", "8.0.0.0")]
    internal class MyComputer : Microsoft.VisualBasic.Devices.Computer
    {
        [DebuggerHidden]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MyComputer()
        {
        }
    }
}

namespace Sum
{
    [EditorBrowsable(EditorBrowsableState.Advanced)]
    internal sealed class Settings : global::System.Configuration.ApplicationSettingsBase
    {
        static Settings defaultInstance = new Settings();

        [DebuggerNonUserCode]
        public Settings()
        {
        }

        public static Settings Default => defaultInstance;
    }

    namespace My
    {
        [StandardModule]
        [HideModuleName]
        [DebuggerNonUserCode]
        internal sealed class MySettingsProperty
        {
            [global::System.ComponentModel.Design.HelpKeyword("My.Settings")]
            internal static Settings Settings => global::Sum.Settings.Default;
        }
    }

    [StandardModule]
    internal sealed class Sum
    {
        [STAThread]
        public static void Main()
        {
            int sum = 0;
            int number = 2;
            do
            {
                sum = checked(sum + number);
                number = checked(number + 2);
            }
            while (number <= 100);

            MessageBox.Show("The sum is " + sum, "Sum even integers from 2 to 100", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
        }
    }
}
