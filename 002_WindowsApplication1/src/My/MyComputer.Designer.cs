#pragma warning disable 1591

namespace WindowsApplication1.My {
    
    
    /// <summary>
    /// This class supports the My.Computer object; it is not intended to be used directly from your code.
    /// Use My.Computer.  This class exposes the members of the underlying Computer object that are based
    /// on types within the .NET Framework (strings, ints, other structures, etc.)
    /// </summary>
    [global::System.Diagnostics.DebuggerStepThroughAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("MyTemplate", "10.0.0.0")]
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
    internal partial class MyComputer : global::Microsoft.VisualBasic.Devices.Computer {
        
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
        [global::System.Diagnostics.DebuggerHiddenAttribute()]
        public MyComputer() {
        }
    }
}

#pragma warning restore 1591
