/*
 * Checks how MMControl maps to its coclass and to Imci's GUID.
 */
namespace MCI.Tests
{
    using System;
    using System.Linq.Expressions;
    using NUnit.Framework;

    public class CoclassTests
    {
        [Test]
        public void NewMMControlBindsToMMControlClass()
        {
            // Kept as an expression tree, so no COM object is created.
            Expression<Func<MMControl>> create = () => new MMControl();
            Assert.That(create.Body.Type, Is.EqualTo(typeof(MMControlClass)));
            Assert.That(typeof(MMControl).GUID, Is.EqualTo(typeof(Imci).GUID));
        }
    }
}
