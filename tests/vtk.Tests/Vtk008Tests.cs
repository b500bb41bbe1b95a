using System;
using Xunit;

namespace vtk.Tests
{
    public class Vtk008Tests
    {
        // A wrapper made const hands out no mutable pointer, so the collection's downcast refuses a
        // const wrapper of the very object it takes as it is.
        [Fact]
        public void PropCollection_RefusesAConstWrapper()
        {
            var props = new vtkPropCollection();
            vtkPropCollection.SafeDownCast(props);
            var constProps = new vtkPropCollection(props.GetNativePointer(), true);
            Assert.Throws<ApplicationException>(() => vtkPropCollection.SafeDownCast(constProps));
        }
    }
}
