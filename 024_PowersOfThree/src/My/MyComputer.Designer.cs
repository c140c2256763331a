namespace PowersOfThree.My {
    /// <summary>
    /// My
    /// </summary>
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
    internal class MyComputer : global::Microsoft.VisualBasic.Devices.Computer {
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public MyComputer() {
        }
    }
}
