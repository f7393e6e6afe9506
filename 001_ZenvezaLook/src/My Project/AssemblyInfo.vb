Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices

' La información general de un ensamblado se controla mediante el siguiente
' conjunto de atributos. Cambie estos valores de atributo para modificar la información
' asociada con un ensamblado.

<Assembly: AssemblyTitle("ZenvezaLook")>
<Assembly: AssemblyDescription("")>
<Assembly: AssemblyProduct("ZenvezaLook")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
' Las pruebas llaman a los módulos y formularios del programa.
<Assembly: InternalsVisibleTo("001_ZenvezaLook.Tests")>
