using System;
using Xunit;

namespace vtk.Tests
{
    public class Vtk011Tests
    {
        // SafeDownCast rejects a zero argument pointer, which is what a const wrapper hands out.
        [Fact]
        public void RearrangeFields_RefusesAConstWrapper()
        {
            var filter = new vtkRearrangeFields();
            vtkRearrangeFields.SafeDownCast(filter);
            var constFilter = new vtkRearrangeFields(filter.GetNativePointer(), true);
            Assert.Throws<ApplicationException>(() => vtkRearrangeFields.SafeDownCast(constFilter));
        }
    }
}
