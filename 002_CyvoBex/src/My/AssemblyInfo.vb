' What My.Application.Info gives of the point of sale.
<Assembly: Reflection.AssemblyTitle("CyvoBex")>
<Assembly: Reflection.AssemblyProduct("CyvoBex")>
<Assembly: Reflection.AssemblyDescription("POINT OF SALE CLIENT")>
<Assembly: Reflection.AssemblyVersion("1.0.0.0")>
