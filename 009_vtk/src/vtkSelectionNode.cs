/*
 * Wraps a native selection node so managed code can query its class name, clone it as an empty
 * instance, merge or compare selection lists, and fetch the static information keys that describe
 * a selection. Every instance method first turns the stored native pointer m_instance into a typed
 * node pointer through the native SafeDownCast, throws ApplicationException if that fails, and
 * then forwards the call. The static key accessors need no instance and build a fresh managed key
 * wrapper on every call. Construction either allocates a native node or adopts an existing
 * pointer, and Dispose hands cleanup to the base class.
 */
namespace vtk {
    public class vtkSelectionNode : vtkObject {
        public unsafe string GetClassName() {
            // The cast is repeated on each call, so a stored pointer that is not a selection node
            // fails here rather than inside the native call.
            global::vtkSelectionNode* self = global::NativeMethods.vtkSelectionNode_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (self == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            sbyte* name = global::NativeMethods.vtkObjectBase_GetClassName((global::vtkObjectBase*)self);
            // PtrToStringAnsi copies characters up to the terminating zero into a new managed
            // string; the native buffer is not freed here.
            return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(new System.IntPtr((void*)name));
        }
        public unsafe vtkSelectionNode NewInstance() {
            global::vtkSelectionNode* self = global::NativeMethods.vtkSelectionNode_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (self == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The native call creates a new object of the same native class; it does not copy this
            // node's contents.
            global::vtkSelectionNode* instance = global::NativeMethods.vtkSelectionNode_NewInstance(self);
            return new vtkSelectionNode(new System.IntPtr((void*)instance), false);
        }
        public static unsafe vtkSelectionNode SafeDownCast(vtkObject o) {
            // o must not be null, because the cast and GetNativePointer call run before any check.
            System.IntPtr pointer = ((vtkObjectBase)o).GetNativePointer();
            global::vtkObject* obj = global::NativeMethods.vtkObject_SafeDownCast((global::vtkObjectBase*)pointer.ToPointer());
            // A pointer that is not even a native vtkObject throws, while a valid vtkObject of
            // another class reaches the second cast and yields null.
            if (obj == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSelectionNode* node = global::NativeMethods.vtkSelectionNode_SafeDownCast((global::vtkObjectBase*)obj);
            if (node == null) {
                return null;
            }
            return new vtkSelectionNode(new System.IntPtr((void*)node), false);
        }
        public static unsafe vtkInformationIntegerKey CONTENT_TYPE() {
            // Each key accessor returns a new wrapper on every call, so two calls give two managed
            // objects around the same native key pointer.
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_CONTENT_TYPE()), false);
        }
        public static unsafe vtkInformationIntegerKey FIELD_TYPE() {
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_FIELD_TYPE()), false);
        }
        public static unsafe vtkInformationDoubleKey EPSILON() {
            return new vtkInformationDoubleKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_EPSILON()), false);
        }
        public static unsafe vtkInformationIntegerKey CONTAINING_CELLS() {
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_CONTAINING_CELLS()), false);
        }
        public static unsafe vtkInformationIntegerKey INVERSE() {
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_INVERSE()), false);
        }
        public static unsafe vtkInformationIntegerKey PIXEL_COUNT() {
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_PIXEL_COUNT()), false);
        }
        public static unsafe vtkInformationObjectBaseKey SOURCE() {
            return new vtkInformationObjectBaseKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_SOURCE()), false);
        }
        public static unsafe vtkInformationIntegerKey SOURCE_ID() {
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_SOURCE_ID()), false);
        }
        public static unsafe vtkInformationObjectBaseKey PROP() {
            return new vtkInformationObjectBaseKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_PROP()), false);
        }
        public static unsafe vtkInformationIntegerKey PROP_ID() {
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_PROP_ID()), false);
        }
        public static unsafe vtkInformationIntegerKey PROCESS_ID() {
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_PROCESS_ID()), false);
        }
        public static unsafe vtkInformationIntegerKey COMPOSITE_INDEX() {
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_COMPOSITE_INDEX()), false);
        }
        public static unsafe vtkInformationIntegerKey HIERARCHICAL_LEVEL() {
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_HIERARCHICAL_LEVEL()), false);
        }
        public static unsafe vtkInformationIntegerKey HIERARCHICAL_INDEX() {
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_HIERARCHICAL_INDEX()), false);
        }
        public static unsafe vtkInformationIntegerKey INDEXED_VERTICES() {
            return new vtkInformationIntegerKey(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_INDEXED_VERTICES()), false);
        }
        /// <summary>
        /// Both nodes must downcast successfully; the other node is checked first, and either
        /// failure throws before any native merge happens.
        /// </summary>
        public unsafe void UnionSelectionList(vtkSelectionNode other) {
            System.IntPtr otherPointer = other.GetNativePointer();
            global::vtkSelectionNode* otherNode = global::NativeMethods.vtkSelectionNode_SafeDownCast((global::vtkObjectBase*)otherPointer.ToPointer());
            if (otherNode == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSelectionNode* self = global::NativeMethods.vtkSelectionNode_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (self == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            // The merge is carried out by the native method on self, with the other node passed as
            // the second argument.
            global::NativeMethods.vtkSelectionNode_UnionSelectionList(self, otherNode);
        }
        /// <summary>
        /// The flag is forwarded unchanged, and the result is whatever the native comparison
        /// returns.
        /// </summary>
        public unsafe bool EqualProperties(vtkSelectionNode other, bool fullcomparetrue) {
            System.IntPtr otherPointer = other.GetNativePointer();
            global::vtkSelectionNode* otherNode = global::NativeMethods.vtkSelectionNode_SafeDownCast((global::vtkObjectBase*)otherPointer.ToPointer());
            if (otherNode == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkSelectionNode* self = global::NativeMethods.vtkSelectionNode_SafeDownCast((global::vtkObjectBase*)m_instance.ToPointer());
            if (self == null) {
                throw new System.ApplicationException("Could not downcast pointer to native class.");
            }
            return global::NativeMethods.vtkSelectionNode_EqualProperties(self, otherNode, fullcomparetrue);
        }
        public unsafe vtkSelectionNode() : base(false) {
            // The created flag records whether allocation and SetNativePointer both finished. For
            // example, if vtkSelectionNode_New throws, created stays false, the finally block runs
            // base.Dispose(true), and the exception still propagates to the caller.
            bool created = false;
            try {
                base.SetNativePointer(new System.IntPtr((void*)global::NativeMethods.vtkSelectionNode_New()));
                created = true;
            } finally {
                if (!created) {
                    base.Dispose(true);
                }
            }
        }
        /// <summary>
        /// The flag goes straight to the base constructor, and no native node is allocated in this
        /// class.
        /// </summary>
        public vtkSelectionNode(bool donothing) : base(donothing) {
        }
        /// <summary>
        /// The given native pointer is adopted as is, and nothing here checks that it points to a
        /// selection node.
        /// </summary>
        public vtkSelectionNode(System.IntPtr native, bool bConst) : base(native, bConst) {
        }
        /// <summary>
        /// This class holds no managed resources, so the body is empty and Dispose calls it only on
        /// the explicit path.
        /// </summary>
        private void ReleaseManagedResources() {
        }
        protected override void Dispose(bool disposing) {
            if (disposing) {
                // The try/finally makes base.Dispose(true) run even if releasing managed resources
                // throws.
                try {
                    ReleaseManagedResources();
                } finally {
                    base.Dispose(true);
                }
            } else {
                // When disposing is false, managed objects are not touched, and only the base
                // class cleanup runs.
                base.Dispose(false);
            }
        }
    }
}
