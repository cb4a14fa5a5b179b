using System.Reflection;
using System.Windows.Forms;
using System.Security; 

using System.Runtime.CompilerServices;

[assembly: AssemblyKeyFile("../../Resources/IG_Open.snk")]
[assembly: AssemblyDelaySign(false)]

[assembly:SecurityTransparent] 
