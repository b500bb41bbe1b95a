using System;
using Xunit;

namespace vtk.Tests
{
    public class Vtk009Tests
    {
        // The octree checks the cursor it is handed before itself: its own cell cursor is taken, a
        // const wrapper of that cursor is refused.
        [Fact]
        public void HyperOctree_SubdividesOnlyAtAMutableCursor()
        {
            var octree = new vtkHyperOctree();
            var cursor = octree.NewCellCursor();
            octree.SubdivideLeaf(cursor);
            var constCursor = new vtkHyperOctreeCursor(cursor.GetNativePointer(), true);
            Assert.Throws<ApplicationException>(() => octree.SubdivideLeaf(constCursor));
        }
    }
}
