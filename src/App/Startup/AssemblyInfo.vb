<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("App.Tests")>
