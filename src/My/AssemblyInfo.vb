Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: System.Reflection.AssemblyTitleAttribute("ProductLibrary")> 
<Assembly: System.Reflection.AssemblyDescriptionAttribute("")> 
<Assembly: System.Reflection.AssemblyCompanyAttribute("")> 
<Assembly: System.Reflection.AssemblyProductAttribute("ProductLibrary")> 
<Assembly: System.Reflection.AssemblyCopyrightAttribute("Copyright © Example Works 2010")> 
<Assembly: System.Reflection.AssemblyTrademarkAttribute("")> 
<Assembly: System.Runtime.InteropServices.ComVisibleAttribute(False)> 
<Assembly: CLSCompliantAttribute(True)> 
<Assembly: System.Reflection.AssemblyVersionAttribute("1.0.0.4")> 

Namespace My.Resources
End Namespace
