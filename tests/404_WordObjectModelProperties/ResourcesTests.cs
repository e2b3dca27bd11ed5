/*
 * Reads every static non-public string property of the Resources class by reflection and requires
 * exactly 45 of them, each returning non-empty text; a failing property is named in the assertion
 * message.
 */
using System.Linq;
using System.Reflection;
using Word_Object_Model.Properties;
using Xunit;

namespace Word_Object_Model.Tests
{
    public class ResourcesTests
    {
        [Fact]
        public void EveryStringTheClassReads_IsInTheResources()
        {
            PropertyInfo[] texts = typeof(Resources).GetProperties(BindingFlags.Static | BindingFlags.NonPublic)
                .Where(p => p.PropertyType == typeof(string)).ToArray();
            Assert.Equal(45, texts.Length);
            foreach (PropertyInfo text in texts)
                Assert.False(string.IsNullOrEmpty((string)text.GetValue(null)), text.Name);
        }
    }
}
