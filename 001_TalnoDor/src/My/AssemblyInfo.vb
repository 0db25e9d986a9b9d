' What the About box and the splash screen read through My.Application.Info.
<Assembly: Reflection.AssemblyTitle("TalnoDor")>
<Assembly: Reflection.AssemblyProduct("TalnoDor")>
<Assembly: Reflection.AssemblyDescription("Pharmacy Management System")>
<Assembly: Reflection.AssemblyVersion("1.0.0.0")>
