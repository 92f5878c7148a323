' The VB tests (tests/App.Tests) reach the Friend typed DataSet, adapters and caches of this library.
<Assembly: Global.System.Runtime.CompilerServices.InternalsVisibleTo("App.Tests")>
