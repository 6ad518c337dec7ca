Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("あっぱくハガキメーカー")>
<Assembly: AssemblyDescription("圧着ハガキ作成")>
<Assembly: AssemblyCompany("AcchakuHagakiMaker")>
<Assembly: AssemblyProduct("AcchakuHagakiMaker")>
<Assembly: AssemblyCopyright("")>
<Assembly: ComVisible(False)>

<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
