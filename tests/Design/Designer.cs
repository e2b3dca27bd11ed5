/*
 * Imitates how a designer reads design-time metadata from an assembly that is loaded by name. It
 * finds the single type that implements either of the two IProvideAttributeTable interfaces,
 * creates it and reads its attribute table. Tests can then ask that table for type or member
 * attributes. Each helper tries the DesignTools API first and casts to the Windows Design API when
 * that fails.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using DesignTools = Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using WindowsDesign = Microsoft.Windows.Design.Metadata;

namespace Design.Tests
{
    /// <summary>Does what the designer does with a design assembly: loads it by name, creates its registration class and reads the table.</summary>
    internal static class Designer
    {
        public static Type Store(string assemblyName)
        {
            // Single throws when no type, or more than one type, implements either interface.
            return Assembly.Load(assemblyName).GetTypes().Single(t =>
                typeof(DesignTools.IProvideAttributeTable).IsAssignableFrom(t) || typeof(WindowsDesign.IProvideAttributeTable).IsAssignableFrom(t));
        }

        public static IList<Attribute> TypeAttributes(string assemblyName, string typeName)
        {
            object table = Table(assemblyName);
            DesignTools.AttributeTable designTools = table as DesignTools.AttributeTable;
            // A table that is neither kind makes the cast throw InvalidCastException.
            return (designTools != null ? designTools.GetCustomAttributes(typeName) : ((WindowsDesign.AttributeTable)table).GetCustomAttributes(typeName)).ToList();
        }

        public static IList<Attribute> MemberAttributes(string assemblyName, string typeName, string memberName)
        {
            object table = Table(assemblyName);
            DesignTools.AttributeTable designTools = table as DesignTools.AttributeTable;
            return (designTools != null ? designTools.GetCustomAttributes(typeName, memberName) : ((WindowsDesign.AttributeTable)table).GetCustomAttributes(typeName, memberName)).ToList();
        }

        /// <summary>
        /// Every call creates a new registration instance and so builds a new table.
        /// </summary>
        public static object Table(string assemblyName)
        {
            // Passing true allows the registration class to have a non-public parameterless
            // constructor.
            object store = Activator.CreateInstance(Store(assemblyName), true);
            DesignTools.IProvideAttributeTable designTools = store as DesignTools.IProvideAttributeTable;
            return designTools != null ? (object)designTools.AttributeTable : ((WindowsDesign.IProvideAttributeTable)store).AttributeTable;
        }

        /// <summary>Calls a static method of the assembly's own code (internal or private) and unwraps what it throws.</summary>
        public static object Call(string assemblyName, string typeName, string method, params object[] args)
        {
            // Passing true makes GetType throw when the type name is not found instead of
            // returning null.
            Type type = Assembly.Load(assemblyName).GetType(typeName, true);
            try
            {
                // The overload is chosen by the runtime types of the arguments, so a null argument
                // throws when GetType is called on it.
                return type.GetMethod(method, BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic, null, args.Select(a => a.GetType()).ToArray(), null).Invoke(null, args);
            }
            catch (TargetInvocationException e)
            {
                // Tests see the exception thrown by the method itself instead of the reflection
                // wrapper.
                throw e.InnerException;
            }
        }
    }
}
