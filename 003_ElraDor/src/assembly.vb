Imports System.Reflection

' Information about this assembly is defined by the following attributes. 
' Change them to the values specific to your project.

<Assembly: AssemblyTitle("DorriNorApp")> 
<Assembly: AssemblyDescription("Knit Garment Pattern Drafting")> 
<Assembly: AssemblyCompany("Example Pattern Works")> 
<Assembly: AssemblyProduct("ElraDor")> 
<Assembly: AssemblyCopyright("Example Pattern Works")> 
<Assembly: AssemblyTrademark("Example Pattern Works")> 

' The assembly version for release compiles.
' You can specify all values by your own or you can build default build and revision 
' numbers with the '*' character (the default):

<Assembly: AssemblyVersion("7.0.0.0")>
