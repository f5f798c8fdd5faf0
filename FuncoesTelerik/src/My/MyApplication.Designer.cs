using System.Diagnostics;
using System.CodeDom.Compiler;
using System.ComponentModel;

namespace FuncoesTelerik.My {
    /// <summary>
    /// Referência do código relacionado com o aplicativo.
    /// </summary>
    [GeneratedCodeAttribute("MyTemplate", "10.0.0.0")]
    [System.ComponentModel.EditorBrowsable(EditorBrowsableState.Never)]
    internal class MyApplication : global::Microsoft.VisualBasic.ApplicationServices.ApplicationBase {
        
        [DebuggerNonUserCode()]
        public MyApplication() {
        }
    }
}
