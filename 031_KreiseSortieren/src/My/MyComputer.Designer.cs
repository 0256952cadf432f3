#pragma warning disable 1591

namespace KreiseSortieren.My {
    
    
    /// <summary>
    /// Provides access to features of the current computer.
    ///
    ///This class is based on the Microsoft.VisualBasic.Devices.Computer class. This class is
    ///used by My and provides easy access to common computer-specific objects such as file system,
    ///clipboard, screen, keyboard, clock, network and registry objects. 
    ///
    ///For complete documentation see Microsoft.VisualBasic.Devices.Computer.
    /// </summary>
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("MyTemplate", "10.0.0.0")]
    internal class MyComputer : global::Microsoft.VisualBasic.Devices.Computer {
        
        [global::System.Diagnostics.DebuggerHiddenAttribute()]
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
        public MyComputer() {
        }
    }
}

#pragma warning restore 1591
