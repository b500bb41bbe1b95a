/*
 * Forwards calls from .NET to a native VTK extent splitter. Each method narrows the pointer in
 * m_instance to the splitter type, throws ApplicationException when that yields zero, and passes
 * its arguments unchanged to one flat C entry point. Sources are registered and removed by integer
 * id, extents are added as six bounds per call, ComputeSubExtents runs the native computation, and
 * results are read back by index. The class declares no fields, so all of this state is held by
 * the native object; the only conversion done in C# is copying a six-int sub-extent into a managed
 * array.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;

    public class vtkExtentSplitter : vtkObject
    {
        #region Methods
        /// <summary>
        /// Get the name of this class.
        /// This replaces the Instance->GetClassName() of older wrappings
        /// </summary>
        unsafe public string GetClassName()
        {
            global::vtkExtentSplitter* pReturn = global::vtkExtentSplitterC.vtkExtentSplitter_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The class name is fetched through the shared vtkObject entry point on the narrowed
            // pointer and copied into a managed string by PtrToStringAnsi.
            global::System.IntPtr vStr = (global::System.IntPtr)global::vtkObjectC.vtkObject_GetClassName(pReturn);
            return Marshal.PtrToStringAnsi(vStr);
        } //GetClassName()
        /// <summary>
        /// Replacement for up-casting with a C++ object of type
        /// this class.
        /// </summary>
        unsafe public new vtkExtentSplitter NewInstance()
        {
            global::vtkExtentSplitter* pReturn = global::vtkExtentSplitterC.vtkExtentSplitter_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The pointer from the native NewInstance entry point is wrapped, not copied, in a new
            // vtkExtentSplitter.
            global::vtkExtentSplitter * tReturn = global::vtkExtentSplitterC.vtkExtentSplitter_NewInstance_03(pReturn);
            global::System.IntPtr pTempReturn = (global::System.IntPtr)tReturn;
            return new vtkExtentSplitter(pTempReturn, false);
        } //NewInstance()
        /// <summary>
        /// Dynamically cast a vtkObject to type vtkExtentSplitter.
        /// Return null points if the cast fails.
        /// 
        /// </summary>
        unsafe public new static vtkExtentSplitter SafeDownCast(vtkObject o)
        {
            // A zero result from the generic cast throws ApplicationException, and the result of
            // the narrowing cast that follows is wrapped as returned. A null o throws
            // NullReferenceException at GetNativePointer.
            global::vtkObject* oo = (global::vtkObject*)global::vtkObjectBaseC.vtkObjectBase_VTKDownCast(o.GetNativePointer());
            if (IntPtr.Zero == (IntPtr)oo)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExtentSplitter * temp;
            temp = global::vtkExtentSplitterC.vtkExtentSplitter_SafeDownCast(oo);
            global::System.IntPtr pTemp = (global::System.IntPtr)temp;
            return new vtkExtentSplitter(pTemp, false);
        } //SafeDownCast()
        /// <summary>
        /// Arguments reach native code in the order received: id, priority, then lower and upper
        /// bounds for x, y and z. That is six bounds in all, the same count of ints GetSubExtent
        /// returns for each sub-extent.
        /// </summary>
        unsafe public void AddExtentSource(int id, int priority, int x0, int x1, int y0, int y1, int z0, int z1)
        {
            global::vtkExtentSplitter* pReturn = global::vtkExtentSplitterC.vtkExtentSplitter_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExtentSplitterC.vtkExtentSplitter_AddExtentSource(pReturn, id, priority, x0, x1, y0, y1, z0, z1);
        } //AddExtentSource()
        /// <summary>
        /// Only the id is sent, so a source is addressed by the id it was added with; what an
        /// unknown id does is left to native code.
        /// </summary>
        unsafe public void RemoveExtentSource(int id)
        {
            global::vtkExtentSplitter* pReturn = global::vtkExtentSplitterC.vtkExtentSplitter_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExtentSplitterC.vtkExtentSplitter_RemoveExtentSource(pReturn, id);
        } //RemoveExtentSource()
        unsafe public void RemoveAllExtentSources()
        {
            global::vtkExtentSplitter* pReturn = global::vtkExtentSplitterC.vtkExtentSplitter_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExtentSplitterC.vtkExtentSplitter_RemoveAllExtentSources(pReturn);
        } //RemoveAllExtentSources()
        /// <summary>
        /// Adds an extent to be split.
        /// </summary>
        unsafe public void AddExtent(int x0, int x1, int y0, int y1, int z0, int z1)
        {
            global::vtkExtentSplitter* pReturn = global::vtkExtentSplitterC.vtkExtentSplitter_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            global::vtkExtentSplitterC.vtkExtentSplitter_AddExtent(pReturn, x0, x1, y0, y1, z0, z1);
        } //AddExtent()
        /// <summary>
        /// The main method.
        /// </summary>
        unsafe public int ComputeSubExtents()
        {
            global::vtkExtentSplitter* pReturn = global::vtkExtentSplitterC.vtkExtentSplitter_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            int temp;
            // The native int status is returned unchanged; this wrapper does not inspect it.
            temp = global::vtkExtentSplitterC.vtkExtentSplitter_ComputeSubExtents(pReturn);
            return temp;
        } //ComputeSubExtents()
        unsafe public int GetNumberOfSubExtents()
        {
            global::vtkExtentSplitter* pReturn = global::vtkExtentSplitterC.vtkExtentSplitter_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            return global::vtkExtentSplitterC.vtkExtentSplitter_GetNumberOfSubExtents(pReturn);
        } //GetNumberOfSubExtents()
        unsafe public int[] GetSubExtent(int index)
        {
            unsafe
            {
                global::vtkExtentSplitter* pReturn = global::vtkExtentSplitterC.vtkExtentSplitter_SafeDownCast(m_instance);
                if (IntPtr.Zero == (IntPtr)pReturn)
                {
                    throw new ApplicationException("Could not downcast pointer to native class.");
                }
                uint ui;
                int* _value_;
                // The native call returns a pointer to six ints; this code only reads through it
                // and never frees it.
                _value_ = global::vtkExtentSplitterC.vtkExtentSplitter_GetSubExtent(pReturn, index);
                int[] value = new int[6];
                ui = 0;
                // Copies exactly six values into the new array. Pointer arithmetic steps by
                // sizeof(int), so ui = 5 reads the int 20 bytes past the start. Because the values
                // are copied, the returned array is unaffected by later native changes.
                while ( ui < 6 )
                {
                    value[(int )ui] = (int)( *(_value_ + ui) );
                    ui++;
                }
                return value;
            }
        } //GetSubExtent()
        unsafe public int GetSubExtentSource(int index)
        {
            global::vtkExtentSplitter* pReturn = global::vtkExtentSplitterC.vtkExtentSplitter_SafeDownCast(m_instance);
            if (IntPtr.Zero == (IntPtr)pReturn)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // index is passed through as given, with no range check here, and the native int is
            // returned as is.
            return global::vtkExtentSplitterC.vtkExtentSplitter_GetSubExtentSource(pReturn, index);
        } //GetSubExtentSource()
        #endregion
        #region Constructors & Destructors
        unsafe public vtkExtentSplitter() 
            :base(false)
        {
            bool ownsCppPointer = false;
            try
            {
                global::System.IntPtr vtkObjectPointer = (global::System.IntPtr)global::vtkExtentSplitterC.vtkExtentSplitter_New();
                SetNativePointer(vtkObjectPointer);
                ownsCppPointer = true;
            }
            finally
            {
                if ( !ownsCppPointer )
                {
                    // The C++ object already has been created, but something else went wrong and
                    // the constructor will throw an exception. So we have to release this object.
                    base.Dispose(true);
                }
            }
        }
        public vtkExtentSplitter(bool donothing) : base(donothing)
        {
        }
        /// <summary>
        /// Wrapping constructor used by NewInstance and SafeDownCast, both of which pass false for
        /// bConst.
        /// </summary>
        public vtkExtentSplitter(global::System.IntPtr native, bool bConst) : base(native, bConst)
        {
        }
        #endregion
    }
}
