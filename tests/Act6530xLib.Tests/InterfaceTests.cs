/*
 * Uses reflection to check COM interop declarations: the control class's dispatch methods must
 * carry the same DispIds as the dispatch interface, and each coclass interface must inherit, and
 * share the GUID of, the interface it stands for.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using Xunit;

namespace Act6530xLib.Tests
{
    public class InterfaceTests
    {
        /// <summary>
        /// A member without DispIdAttribute makes GetCustomAttribute return null, so reading Value
        /// throws instead of failing an assertion.
        /// </summary>
        private static int DispId(MemberInfo member) => member.GetCustomAttribute<DispIdAttribute>().Value;

        [Fact]
        public void ControlClassBindsEveryDispatchMethodToTheSameDispId()
        {
            Assert.Equal(typeof(Act6530xClass), typeof(Act6530x).GetCustomAttribute<CoClassAttribute>().CoClass);
            Assert.True(typeof(_DAct6530x).IsAssignableFrom(typeof(Act6530xClass)));
            // Skipping special-name methods leaves out property accessors and event add/remove
            // methods; matching by parameter types picks the exact overload.
            foreach (var method in typeof(_DAct6530x).GetMethods().Where(m => !m.IsSpecialName))
                Assert.Equal(DispId(method), DispId(typeof(Act6530xClass).GetMethod(method.Name, method.GetParameters().Select(p => p.ParameterType).ToArray())));
        }

        [Fact]
        public void CoClassInterfacesShareTheGuidOfTheInterfaceTheyStandFor()
        {
            var pairs = new[]
            {
                (typeof(COhioPosition), typeof(IOhioPosition)), (typeof(COhioField), typeof(IOhioField)),
                (typeof(COhioSession), typeof(IOhioSession)), (typeof(Act6530x), typeof(IAct6530x)),
                (typeof(OhioScreenEvts), typeof(IOhioScreenEvts)), (typeof(OhioSessionEvts), typeof(IOhioSessionEvts)),
            };
            foreach (var (coclass, face) in pairs)
            {
                Assert.True(face.IsAssignableFrom(coclass), coclass.Name);
                // Equal GUIDs let a caller asking for either interface get the same COM identity.
                Assert.Equal(face.GUID, coclass.GUID);
            }
        }
    }
}
