/*
 * Runs in one pass: the files are taken in ordinal name order, types that fail to load are
 * dropped, each provider's table is either printed or its failure counted, and the smart tag
 * registrations made while the tables were built are read only after every assembly is done.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.CompilerServices;
using Infragistics.Windows.Design.SmartTagFramework;
using DesignTools = Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using WindowsDesign = Microsoft.Windows.Design.Metadata;

namespace DesignExample
{
    /// <summary>
    /// Does the designer's part for the design assemblies beside this exe: loads each one, creates every
    /// class that provides an attribute table (IProvideAttributeTable of either designer API), reads the
    /// table and prints the types, members and attributes it holds. An argument limits the run to the
    /// assemblies whose name contains it.
    /// </summary>
    internal static class Program
    {
        private static int Main(string[] args)
        {
            string folder = Path.GetDirectoryName(typeof(Program).Assembly.Location);
            string filter = args.Length > 0 ? args[0] : string.Empty;
            int failures = 0;

            foreach (string file in Directory.GetFiles(folder, "*.dll").OrderBy(f => f, StringComparer.Ordinal))
            {
                string name = Path.GetFileNameWithoutExtension(file);
                // The empty default filter matches every name, because IndexOf with an empty
                // string returns 0; the assembly named Design.Stubs is always skipped.
                if (name == "Design.Stubs" || name.IndexOf(filter, StringComparison.OrdinalIgnoreCase) < 0)
                    continue;

                Console.WriteLine("== " + name);
                Type[] types = LoadTypes(Assembly.LoadFrom(file));
                List<Type> providers = types.Where(IsTableProvider).ToList();
                if (providers.Count == 0)
                    Console.WriteLine("   no attribute table; holds " + string.Join(", ", types.Where(t => !t.IsNested && !t.IsDefined(typeof(CompilerGeneratedAttribute), false)).Select(t => t.Name).OrderBy(n => n)));

                foreach (Type provider in providers)
                {
                    try
                    {
                        PrintTable(provider);
                    }
                    catch (Exception e)
                    {
                        failures++;
                        // Activator.CreateInstance wraps an exception thrown by a constructor in
                        // TargetInvocationException, so the inner exception is reported when there
                        // is one.
                        Console.WriteLine("   " + provider.FullName + ": the table could not be built: " + (e.InnerException ?? e).GetType().Name + ": " + (e.InnerException ?? e).Message);
                    }
                }
            }

            List<string> smartTags = SmartTagAdornerProvider.RegisteredTypes.Select(t => t.FullName).ToList();
            if (smartTags.Count > 0)
                Console.WriteLine("== smart tag panels registered while the tables were built: " + string.Join(", ", smartTags));
            return failures == 0 ? 0 : 1;
        }

        private static Type[] LoadTypes(Assembly assembly)
        {
            try
            {
                return assembly.GetTypes();
            }
            catch (ReflectionTypeLoadException e)
            {
                // Types that need WPF (not in Mono) do not load; the others are read.
                return e.Types.Where(t => t != null).ToArray();
            }
        }

        private static bool IsTableProvider(Type type)
        {
            return !type.IsAbstract && (typeof(DesignTools.IProvideAttributeTable).IsAssignableFrom(type) || typeof(WindowsDesign.IProvideAttributeTable).IsAssignableFrom(type));
        }

        private static void PrintTable(Type provider)
        {
            object instance = Activator.CreateInstance(provider, true);
            DesignTools.IProvideAttributeTable designTools = instance as DesignTools.IProvideAttributeTable;
            int typeCount = 0, memberCount = 0;
            Console.WriteLine("   " + provider.FullName);
            if (designTools != null)
            {
                DesignTools.AttributeTable table = designTools.AttributeTable;
                foreach (string typeName in table.TypeNames.ToList())
                {
                    typeCount++;
                    Console.WriteLine("     " + typeName + Format(table.GetCustomAttributes(typeName)));
                    foreach (string member in table.GetMemberNames(typeName))
                    {
                        memberCount++;
                        Console.WriteLine("       ." + member + Format(table.GetCustomAttributes(typeName, member)));
                    }
                }
            }
            else
            {
                WindowsDesign.AttributeTable table = ((WindowsDesign.IProvideAttributeTable)instance).AttributeTable;
                foreach (string typeName in table.TypeNames)
                {
                    typeCount++;
                    Console.WriteLine("     " + typeName + Format(table.GetCustomAttributes(typeName)));
                    foreach (string member in table.GetMemberNames(typeName))
                    {
                        memberCount++;
                        Console.WriteLine("       ." + member + Format(table.GetCustomAttributes(typeName, member)));
                    }
                }
            }

            Console.WriteLine("   " + provider.Name + ": " + typeCount + " types, " + memberCount + " members");
        }

        private static string Format(IEnumerable<Attribute> attributes)
        {
            List<string> parts = attributes.Select(Format).ToList();
            return parts.Count == 0 ? string.Empty : "  " + string.Join("  ", parts);
        }

        /// <summary>The attribute's name and the values of its own public properties.</summary>
        private static string Format(Attribute attribute)
        {
            if (attribute == null)
                return "(null)";

            Type type = attribute.GetType();
            IEnumerable<string> values = type.GetProperties(BindingFlags.Public | BindingFlags.Instance)
                .Where(p => p.Name != "TypeId" && p.GetIndexParameters().Length == 0)
                .Select(p => p.Name + "=" + FormatValue(p.GetValue(attribute, null)));
            return type.Name.Replace("Attribute", string.Empty) + "(" + string.Join(", ", values) + ")";
        }

        private static string FormatValue(object value)
        {
            if (value == null)
                return "null";
            Type type = value as Type;
            if (type != null)
                return type.Name;
            Array array = value as Array;
            if (array != null)
                return "[" + string.Join(", ", array.Cast<object>().Select(FormatValue)) + "]";
            return value.ToString();
        }
    }
}
