using System.ComponentModel;
using System.Diagnostics;
using System.CodeDom.Compiler;

namespace FuncoesTelerik.My {
    /// <summary>
    /// Adiciona o My.Computer
    /// </summary>
    [GeneratedCodeAttribute("MyTemplate", "10.0.0.0")]
    [System.ComponentModel.EditorBrowsable(EditorBrowsableState.Never)]
    internal class MyComputer : global::Microsoft.VisualBasic.Devices.Computer {
        
        [System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Never)]
        [DebuggerHidden()]
        public MyComputer() {
        }
    }
}
