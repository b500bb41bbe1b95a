using System;
using Xunit;

namespace vtk.Tests
{
    public class Vtk007Tests
    {
        // The widget finds its representation through the wrapper registered for the representation's
        // native object; once another wrapper of that object (a plain vtkObject) takes its place, the
        // widget refuses the representation.
        [Fact]
        public void ImplicitPlaneWidget_TakesOnlyTheRegisteredRepresentation()
        {
            var representation = new vtkImplicitPlaneRepresentation();
            var widget = new vtkImplicitPlaneWidget2();
            widget.SetRepresentation(representation);
            var other = new vtkObject(representation.GetNativePointer(), false);
            Assert.Throws<ApplicationException>(() => widget.SetRepresentation(representation));
            GC.KeepAlive(other);
        }
    }
}
