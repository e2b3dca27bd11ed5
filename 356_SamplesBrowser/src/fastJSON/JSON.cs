/*
 * Declares serialize/deserialize delegate signatures and a struct bundling a member's name,
 * reflection getter and type.
 */
using System;
using fastJSON;
using System.Runtime.CompilerServices;
namespace fastJSON
{
    public delegate string Serialize(object data);

    public delegate object Deserialize(string data);

    internal struct Getters
    {
        public string Name;
        public Reflection.GenericGetter Getter;
        public Type propertyType;
    }
}
