using System.Collections.Generic;
namespace Infragistics { internal interface ISupportPositioning { IEnumerable<string> Before { get; } IEnumerable<string> After { get; } string Key { get; } } }
