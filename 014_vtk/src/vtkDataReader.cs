/*
 * Wraps a native vtkDataReader so managed callers can probe, open and parse files or in-memory
 * input through it. Every method downcasts the stored m_instance pointer to the native reader
 * type, throws ApplicationException when that gives zero, calls the matching Module1 entry point
 * and converts the result. String arguments cross as temporary ANSI copies in unmanaged memory
 * that are freed once the native call returns, and native strings come back as managed copies.
 * Object arguments are downcast before the reader itself, and returned native objects are wrapped
 * with bConst false. Subclasses such as vtkDataObjectReader repeat this pattern for their own
 * native type.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    public class vtkDataReader : vtkAlgorithm
    {
        /// <summary>
        /// Copies the native ANSI class name into a managed string once the call returns, so the
        /// result does not depend on native memory afterwards; a zero pointer would give null.
        /// </summary>
        public new unsafe string GetClassName()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            sbyte* retVal = Module1.vtkDataReaderGetClassName((global::vtkObjectBase*) pThis);
            IntPtr tmpStr = new IntPtr((void*)retVal);
            return Marshal.PtrToStringAnsi(tmpStr);
        }

        /// <summary>
        /// The native result is wrapped with bConst false and without a zero check.
        /// </summary>
        public unsafe vtkDataReader NewInstance()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataReader* retVal = Module1.vtkDataReaderNewInstance(pThis);
            IntPtr tmpStr = new IntPtr(retVal);
            return new vtkDataReader(tmpStr, false);
        }

        /// <summary>
        /// o is first downcast to native vtkObject, which throws on zero; the second downcast to
        /// vtkDataReader is not checked, so when the object is of another class the returned
        /// wrapper holds a zero pointer. A null o throws NullReferenceException.
        /// </summary>
        public static unsafe new vtkDataReader SafeDownCast(vtkObject o)
        {
            global::vtkObject* pArg0 = Module1.vtkObjectDownCast((global::vtkObjectBase*) o.GetNativePointer().ToPointer());
            if (new IntPtr(pArg0) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataReader* retVal = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) pArg0);
            IntPtr tmpStr = new IntPtr(retVal);
            return new vtkDataReader(tmpStr, false);
        }

        /// <summary>
        /// Returns the native int unchanged; the wrapper gives no meaning to its values.
        /// </summary>
        public unsafe int IsFileValid(string dstype)
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            // StringToHGlobalAnsi allocates an unmanaged, null-terminated ANSI copy of dstype; a
            // null dstype gives a zero pointer, which is passed through as is.
            IntPtr pArg0 = Marshal.StringToHGlobalAnsi(dstype);
            sbyte* pArg0_tmp = (sbyte*) pArg0.ToPointer();
            int retVal = Module1.vtkDataReaderIsFileValid(pThis, pArg0_tmp);
            // The copy is freed right after the native call returns, so the native side must not
            // keep the pointer past this call.
            IntPtr pArg0_ptr = new IntPtr(pArg0_tmp);
            Marshal.FreeHGlobal(pArg0_ptr);
            return retVal;
        }

        /// <summary>
        /// This and the following IsFile methods differ only in the Module1 entry point they call
        /// and pass its int result through unchanged.
        /// </summary>
        public unsafe int IsFileStructuredPoints()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderIsFileStructuredPoints(pThis);
        }

        public unsafe int IsFilePolyData()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderIsFilePolyData(pThis);
        }

        public unsafe int IsFileStructuredGrid()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderIsFileStructuredGrid(pThis);
        }

        public unsafe int IsFileUnstructuredGrid()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderIsFileUnstructuredGrid(pThis);
        }

        public unsafe int IsFileRectilinearGrid()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderIsFileRectilinearGrid(pThis);
        }

        /// <summary>
        /// len is forwarded unchanged and not compared with the string's length; for example,
        /// SetInputString("abc", 2) passes the four-byte buffer "abc" plus terminator together with
        /// len 2.
        /// </summary>
        public unsafe void SetInputString(string @in, int len)
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            IntPtr pArg0 = Marshal.StringToHGlobalAnsi(@in);
            sbyte* pArg0_tmp = (sbyte*) pArg0.ToPointer();
            // The ANSI buffer lives only for this call and is freed right after, so native code
            // must copy any bytes it needs to keep.
            Module1.vtkDataReaderSetInputString(pThis, pArg0_tmp, len);
            IntPtr pArg0_ptr = new IntPtr(pArg0_tmp);
            Marshal.FreeHGlobal(pArg0_ptr);
        }

        /// <summary>
        /// Without a length the native overload gets only the null-terminated copy, so any length
        /// it uses has to come from that terminator.
        /// </summary>
        public unsafe void SetInputString(string @in)
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            IntPtr pArg0 = Marshal.StringToHGlobalAnsi(@in);
            sbyte* pArg0_tmp = (sbyte*) pArg0.ToPointer();
            Module1.vtkDataReaderSetInputString(pThis, pArg0_tmp);
            IntPtr pArg0_ptr = new IntPtr(pArg0_tmp);
            Marshal.FreeHGlobal(pArg0_ptr);
        }

        /// <summary>
        /// Follows the same copy-call-free path as SetInputString, so the characters of arg0 reach
        /// native code only as their ANSI conversion; len is forwarded unchanged.
        /// </summary>
        public unsafe void SetBinaryInputString(string arg0, int len)
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            IntPtr pArg0 = Marshal.StringToHGlobalAnsi(arg0);
            sbyte* pArg0_tmp = (sbyte*) pArg0.ToPointer();
            Module1.vtkDataReaderSetBinaryInputString(pThis, pArg0_tmp, len);
            IntPtr pArg0_ptr = new IntPtr(pArg0_tmp);
            Marshal.FreeHGlobal(pArg0_ptr);
        }

        /// <summary>
        /// This and the following GetNumberOf methods each call one Module1 counter and return its
        /// int unchanged, with no caching on the managed side.
        /// </summary>
        public unsafe int GetNumberOfScalarsInFile()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderGetNumberOfScalarsInFile(pThis);
        }

        public unsafe int GetNumberOfVectorsInFile()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderGetNumberOfVectorsInFile(pThis);
        }

        public unsafe int GetNumberOfTensorsInFile()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderGetNumberOfTensorsInFile(pThis);
        }

        public unsafe int GetNumberOfNormalsInFile()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderGetNumberOfNormalsInFile(pThis);
        }
        
        public unsafe int GetNumberOfTCoordsInFile()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderGetNumberOfTCoordsInFile(pThis);
        }

        public unsafe int GetNumberOfFieldDataInFile()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderGetNumberOfFieldDataInFile(pThis);
        }

        /// <summary>
        /// i is passed to native code without a range check here; the name methods below share this
        /// shape and differ only in the entry point they call.
        /// </summary>
        public unsafe string GetScalarsNameInFile(int i)
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            sbyte* retVal = Module1.vtkDataReaderGetScalarsNameInFile(pThis, i);
            IntPtr tmpStr = new IntPtr((void*)retVal);
            // PtrToStringAnsi copies the text at once, so the managed string stays valid whatever
            // the native side later does with its buffer; a zero pointer gives null.
            return Marshal.PtrToStringAnsi(tmpStr);
        }

        public unsafe string GetVectorsNameInFile(int i)
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            sbyte* retVal = Module1.vtkDataReaderGetVectorsNameInFile(pThis, i);
            IntPtr tmpStr = new IntPtr((void*)retVal);
            return Marshal.PtrToStringAnsi(tmpStr);
        }

        public unsafe string GetTensorsNameInFile(int i)
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            sbyte* retVal = Module1.vtkDataReaderGetTensorsNameInFile(pThis, i);
            IntPtr tmpStr = new IntPtr((void*)retVal);
            return Marshal.PtrToStringAnsi(tmpStr);
        }

        public unsafe string GetNormalsNameInFile(int i)
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            sbyte* retVal = Module1.vtkDataReaderGetNormalsNameInFile(pThis, i);
            IntPtr tmpStr = new IntPtr((void*)retVal);
            return Marshal.PtrToStringAnsi(tmpStr);
        }

        public unsafe string GetTCoordsNameInFile(int i)
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            sbyte* retVal = Module1.vtkDataReaderGetTCoordsNameInFile(pThis, i);
            IntPtr tmpStr = new IntPtr((void*)retVal);
            return Marshal.PtrToStringAnsi(tmpStr);
        }

        public unsafe string GetFieldDataNameInFile(int i)
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            sbyte* retVal = Module1.vtkDataReaderGetFieldDataNameInFile(pThis, i);
            IntPtr tmpStr = new IntPtr((void*)retVal);
            return Marshal.PtrToStringAnsi(tmpStr);
        }

        /// <summary>
        /// Returns the native status int unchanged; the wrapper keeps no record of whether a file
        /// is open.
        /// </summary>
        public unsafe int OpenVTKFile()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderOpenVTKFile(pThis);
        }

        /// <summary>
        /// Like OpenVTKFile, forwards to native code and returns its int without interpreting it.
        /// </summary>
        public unsafe int ReadHeader()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderReadHeader(pThis);
        }

        /// <summary>
        /// ds is downcast and checked before this reader, so a dataset of the wrong native type
        /// throws before m_instance is used; a null ds throws NullReferenceException. numCells is
        /// forwarded unchanged.
        /// </summary>
        public unsafe int ReadCellData(vtkDataSet ds, int numCells)
        {
            global::vtkDataSet* pArg0 = Module1.vtkDataSetDownCast((global::vtkObjectBase*) ds.GetNativePointer().ToPointer());
            if (new IntPtr(pArg0) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderReadCellData(pThis, pArg0, numCells);
        }

        public unsafe int ReadPointData(vtkDataSet ds, int numPts)
        {
            global::vtkDataSet* pArg0 = Module1.vtkDataSetDownCast((global::vtkObjectBase*) ds.GetNativePointer().ToPointer());
            if (new IntPtr(pArg0) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderReadPointData(pThis, pArg0, numPts);
        }

        /// <summary>
        /// Both ReadPoints overloads call the same Module1 name; C# picks the overload from the
        /// argument's static type, vtkGraph here or vtkPointSet below.
        /// </summary>
        public unsafe int ReadPoints(vtkGraph g, int numPts)
        {
            global::vtkGraph* pArg0 = Module1.vtkGraphDownCast((global::vtkObjectBase*) g.GetNativePointer().ToPointer());
            if (new IntPtr(pArg0) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderReadPoints(pThis, pArg0, numPts);
        }

        /// <summary>
        /// Same steps as the graph overload, except that the argument is downcast to native
        /// vtkPointSet.
        /// </summary>
        public unsafe int ReadPoints(vtkPointSet ps, int numPts)
        {
            global::vtkPointSet* pArg0 = Module1.vtkPointSetDownCast((global::vtkObjectBase*) ps.GetNativePointer().ToPointer());
            if (new IntPtr(pArg0) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderReadPoints(pThis, pArg0, numPts);
        }

        /// <summary>
        /// ReadVertexData and ReadEdgeData downcast the graph first, then this reader, and forward
        /// the count unchanged.
        /// </summary>
        public unsafe int ReadVertexData(vtkGraph g, int numVertices)
        {
            global::vtkGraph* pArg0 = Module1.vtkGraphDownCast((global::vtkObjectBase*) g.GetNativePointer().ToPointer());
            if (new IntPtr(pArg0) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderReadVertexData(pThis, pArg0, numVertices);
        }

        public unsafe int ReadEdgeData(vtkGraph g, int numEdges)
        {
            global::vtkGraph* pArg0 = Module1.vtkGraphDownCast((global::vtkObjectBase*) g.GetNativePointer().ToPointer());
            if (new IntPtr(pArg0) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderReadEdgeData(pThis, pArg0, numEdges);
        }

        /// <summary>
        /// The count supplied for the table is forwarded unchanged as the native call's third
        /// argument.
        /// </summary>
        public unsafe int ReadRowData(vtkTable t, int numEdges)
        {
            global::vtkTable* pArg0 = Module1.vtkTableDownCast((global::vtkObjectBase*) t.GetNativePointer().ToPointer());
            if (new IntPtr(pArg0) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderReadRowData(pThis, pArg0, numEdges);
        }

        /// <summary>
        /// axes and numCoords are forwarded unchanged and not checked by the wrapper.
        /// </summary>
        public unsafe int ReadCoordinates(vtkRectilinearGrid rg, int axes, int numCoords)
        {
            global::vtkRectilinearGrid* pArg0 = Module1.vtkRectilinearGridDownCast((global::vtkObjectBase*) rg.GetNativePointer().ToPointer());
            if (new IntPtr(pArg0) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            return Module1.vtkDataReaderReadCoordinates(pThis, pArg0, axes, numCoords);
        }

        /// <summary>
        /// Combines both conversions: dataType goes in as a temporary ANSI copy, and the returned
        /// native array is wrapped without a zero check.
        /// </summary>
        public unsafe vtkAbstractArray ReadArray(string dataType, int numTuples, int numComp)
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            IntPtr pArg0 = Marshal.StringToHGlobalAnsi(dataType);
            sbyte* pArg0_tmp = (sbyte*) pArg0.ToPointer();
            global::vtkAbstractArray* retVal = Module1.vtkDataReaderReadArray(pThis, pArg0_tmp, numTuples, numComp);
            IntPtr pArg0_ptr = new IntPtr(pArg0_tmp);
            // The dataType buffer is freed before the result is wrapped; this order is fine
            // because only retVal is used afterwards.
            Marshal.FreeHGlobal(pArg0_ptr);
            IntPtr tmpStr = new IntPtr(retVal);
            return new vtkAbstractArray(tmpStr, false);
        }

        /// <summary>
        /// The native field data pointer is wrapped with bConst false, even when it is zero.
        /// </summary>
        public unsafe vtkFieldData ReadFieldData()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            global::vtkFieldData* retVal = Module1.vtkDataReaderReadFieldData(pThis);
            IntPtr tmpStr = new IntPtr(retVal);
            return new vtkFieldData(tmpStr, false);
        }

        /// <summary>
        /// Forwards to native code and returns nothing, so the caller gets no status from closing.
        /// </summary>
        public unsafe void CloseVTKFile()
        {
            global::vtkDataReader* pThis = Module1.vtkDataReaderDownCast((global::vtkObjectBase*) m_instance.ToPointer());
            if (new IntPtr(pThis) == IntPtr.Zero) { throw new ApplicationException("Could not downcast pointer to native class."); }
            Module1.vtkDataReaderCloseVTKFile(pThis);
        }

        /// <summary>
        /// Creates the native reader after the base constructor has run with false, so the wrapper
        /// is never left without a native pointer unless creation fails.
        /// </summary>
        public unsafe vtkDataReader() : 
                base(false)
        {
            // succeeded turns true only after SetNativePointer returns, so any exception from
            // vtkDataReaderNew or SetNativePointer leaves it false.
            bool succeeded = false;
            try {
                IntPtr tmp = new IntPtr(Module1.vtkDataReaderNew());
                base.SetNativePointer(tmp);
                succeeded = true;
            }
            finally {
                // On failure the partly built wrapper is disposed before the exception propagates,
                // so it does not wait for finalization.
                if (!succeeded)
                    base.Dispose(true);
            }
        }
        
        /// <summary>
        /// Forwards the flag to vtkAlgorithm unchanged and creates no native object here.
        /// </summary>
        public vtkDataReader(bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Adopts an existing native pointer, with its bConst flag, through the base constructor;
        /// no downcast or zero check is made here.
        /// </summary>
        public vtkDataReader(IntPtr native, bool bConst) : 
                base(native, bConst)
        {
        }

        /// <summary>
        /// Has no state of its own, so it only forwards the disposing flag: true from Dispose,
        /// false from the finalizer path.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                // The empty try exists so that the base call sits in finally and runs even if work
                // added to the try later throws.
                try
                {
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }
    }
}
