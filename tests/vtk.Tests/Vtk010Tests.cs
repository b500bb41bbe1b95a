using System;
using Xunit;

namespace vtk.Tests
{
    public class Vtk010Tests
    {
        // The cutter checks the locator before itself: a locator is taken, a const wrapper of it is
        // refused.
        [Fact]
        public void GenericCutter_RefusesAConstLocator()
        {
            var cutter = new vtkGenericCutter();
            var locator = new vtkPointLocator();
            cutter.SetLocator(locator);
            var constLocator = new vtkPointLocator(locator.GetNativePointer(), true);
            Assert.Throws<ApplicationException>(() => cutter.SetLocator(constLocator));
        }
    }
}
