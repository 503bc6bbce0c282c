using System.Runtime.CompilerServices;

[assembly: InternalsVisibleTo( "Xceed.Synchronization.Tests" )]

// SynchronizationEvents.cs imports these Xceed.Utils namespaces but uses none of their types;
// declaring them here lets its using lines compile.
namespace Xceed.Utils.Files { }
namespace Xceed.Utils.IO { }
namespace Xceed.Utils.Math { }
namespace Xceed.Utils.Stream { }
namespace Xceed.Utils.Win32 { }
namespace Xceed.Utils.Xml { }
