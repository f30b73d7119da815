Imports System.Runtime.CompilerServices

<Assembly: InternalsVisibleTo("RenrirenControls.Tests")>
