/*
 * Assembly-level marker attribute with no members of its own.
 */
using System;

namespace System.Drawing
{
    [AttributeUsage(AttributeTargets.Assembly)]
    class BitmapSuffixInSameAssemblyAttribute : Attribute { }
}
