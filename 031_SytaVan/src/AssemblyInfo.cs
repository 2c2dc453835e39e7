using System.Reflection;

[assembly: AssemblyVersion("24.0.1.0")]
[assembly: AssemblyFileVersion("24.0.1.0")]
