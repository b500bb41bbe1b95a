/*
 * Gives managed code a native selection-conversion algorithm, both as an instance that can be
 * connected into a pipeline and as a set of static helpers. The instance members cast m_instance
 * to the conversion type, throw ApplicationException on failure, and then forward the call. The
 * static helpers need no instance. Each converts its managed arguments to the expected native
 * types in parameter order, throws at the first one that does not match, and then makes one native
 * call. Helpers named To... wrap the native selection they get back in a new vtkSelection. The
 * GetSelected... helpers return nothing and instead write into the vtkIdTypeArray the caller
 * passes in.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
    public class vtkConvertSelection : vtkSelectionAlgorithm
    {
        /// <summary>
        /// Returns the native runtime class name as a managed string, after checking that
        /// m_instance really is of the conversion type.
        /// </summary>
        public unsafe string GetClassName()
        {
            global::vtkConvertSelection *native_retVal;
            IntPtr native_offset;
            sbyte *native_name;
            IntPtr selfRef = m_instance;
            native_retVal = Module1.vtkConvertSelectionDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_retVal == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_name = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase *)native_retVal);
            native_offset = new IntPtr((void *)native_name);
            // The characters are copied here, so the returned string stays valid independently of
            // the native buffer.
            return Marshal.PtrToStringAnsi(native_offset);
        }
        
        /// <summary>
        /// Asks the native object to create another object of its own runtime type and wraps the
        /// pointer it returns with bConst false.
        /// </summary>
        public unsafe vtkConvertSelection NewInstance()
        {
            global::vtkConvertSelection *native_retVal;
            IntPtr native_offset;
            global::vtkConvertSelection *native_o;
            IntPtr selfRef = m_instance;
            native_retVal = Module1.vtkConvertSelectionDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_retVal == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_o = Module1.vtkConvertSelection_NewInstance(native_retVal);
            native_offset = new IntPtr((void *)native_o);
            return new vtkConvertSelection(native_offset, false);
        }
        
        /// <summary>
        /// Works in two stages: a cast to the generic native object type, which must succeed or the
        /// method throws, and then the cast to the conversion type, whose result is wrapped.
        /// </summary>
        public static unsafe vtkConvertSelection SafeDownCast(vtkObject o)
        {
            global::vtkObject *native_from;
            IntPtr native_offset;
            global::vtkConvertSelection *native_retVal;
            // Calling this with a null o raises NullReferenceException here, before either cast.
            IntPtr selfRef = o.GetNativePointer();
            native_from = Module1._DowncastToObject((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_from == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_retVal = Module1.vtkConvertSelectionDownCast((global::vtkObjectBase *)native_from);
            native_offset = new IntPtr((void *)native_retVal);
            return new vtkConvertSelection(native_offset, false);
        }
        
        /// <summary>
        /// Connects an algorithm output to this object's data-object input. The output port is cast
        /// and checked before the object's own pointer, so a port of the wrong native type throws
        /// first.
        /// </summary>
        public unsafe void SetDataObjectConnection(vtkAlgorithmOutput @in)
        {
            global::vtkConvertSelection *native_this;
            global::vtkAlgorithmOutput *native__in;
            IntPtr _inRef = @in.GetNativePointer();
            native__in = Module1.vtkAlgorithmOutputDownCast((global::vtkObjectBase *)_inRef.ToPointer());
            if (native__in == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr selfRef = m_instance;
            native_this = Module1.vtkConvertSelectionDownCast((global::vtkObjectBase *)selfRef.ToPointer());
            if (native_this == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkConvertSelection_SetDataObjectConnection(native_this, native__in);
        }
        
        /// <summary>
        /// Asks the native side to express the input selection as indices into data. The native
        /// selection it returns is wrapped in a new vtkSelection with bConst false.
        /// </summary>
        public static unsafe vtkSelection ToIndexSelection(vtkSelection input, vtkDataObject data)
        {
            global::vtkDataObject *native_data;
            global::vtkSelection *native_input;
            IntPtr native_offset;
            global::vtkSelection *native_retVal;
            // Input is cast before data in every static helper. If both are of the wrong type, the
            // exception comes from the input check.
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkDataObjectDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_retVal = Module1.vtkConvertSelection_ToIndexSelection(native_input, native_data);
            native_offset = new IntPtr((void *)native_retVal);
            return new vtkSelection(native_offset, false);
        }
        
        /// <summary>
        /// Same flow as ToIndexSelection, but the native call produces a selection expressed by
        /// global ids of data.
        /// </summary>
        public static unsafe vtkSelection ToGlobalIdSelection(vtkSelection input, vtkDataObject data)
        {
            global::vtkDataObject *native_data;
            global::vtkSelection *native_input;
            IntPtr native_offset;
            global::vtkSelection *native_retVal;
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkDataObjectDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_retVal = Module1.vtkConvertSelection_ToGlobalIdSelection(native_input, native_data);
            native_offset = new IntPtr((void *)native_retVal);
            return new vtkSelection(native_offset, false);
        }
        
        /// <summary>
        /// Same flow again, but the native call produces a selection expressed by pedigree ids of
        /// data.
        /// </summary>
        public static unsafe vtkSelection ToPedigreeIdSelection(vtkSelection input, vtkDataObject data)
        {
            global::vtkDataObject *native_data;
            global::vtkSelection *native_input;
            IntPtr native_offset;
            global::vtkSelection *native_retVal;
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkDataObjectDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_retVal = Module1.vtkConvertSelection_ToPedigreeIdSelection(native_input, native_data);
            native_offset = new IntPtr((void *)native_retVal);
            return new vtkSelection(native_offset, false);
        }
        
        /// <summary>
        /// Produces a selection expressed by values from the arrays named in arrayNames. The string
        /// array is checked last, after input and data.
        /// </summary>
        public static unsafe vtkSelection ToValueSelection(vtkSelection input, vtkDataObject data, vtkStringArray arrayNames)
        {
            global::vtkDataObject *native_data;
            global::vtkSelection *native_input;
            global::vtkStringArray *native_arrayNames;
            IntPtr native_offset;
            global::vtkSelection *native_retVal;
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkDataObjectDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr arrayNamesRef = arrayNames.GetNativePointer();
            native_arrayNames = Module1.vtkStringArrayDownCast((global::vtkObjectBase *)arrayNamesRef.ToPointer());
            if (native_arrayNames == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_retVal = Module1.vtkConvertSelection_ToValueSelection(native_input, native_data, native_arrayNames);
            native_offset = new IntPtr((void *)native_retVal);
            return new vtkSelection(native_offset, false);
        }
        
        /// <summary>
        /// Same as the overload above, but takes a single array name as a managed string, which has
        /// to be copied into unmanaged ANSI memory for the native call.
        /// </summary>
        public static unsafe vtkSelection ToValueSelection(vtkSelection input, vtkDataObject data, string arrayName)
        {
            sbyte *marshaled_arrayName;
            global::vtkDataObject *native_data;
            global::vtkSelection *native_input;
            IntPtr native_offset;
            IntPtr native_offset_0;
            global::vtkSelection *native_retVal;
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkDataObjectDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // The ANSI copy is made only after both casts have succeeded, so a throw above leaves
            // nothing allocated.
            IntPtr marshaled_arrayName_TEMPORARY;
            // StringToHGlobalAnsi allocates unmanaged memory holding a null-terminated ANSI copy
            // of arrayName. Characters with no ANSI equivalent are converted by the platform's
            // best-fit rules.
            marshaled_arrayName_TEMPORARY = Marshal.StringToHGlobalAnsi(arrayName);
            marshaled_arrayName = (sbyte *)marshaled_arrayName_TEMPORARY.ToPointer();
            native_retVal = Module1.vtkConvertSelection_ToValueSelection(native_input, native_data, marshaled_arrayName);
            native_offset_0 = new IntPtr((void *)marshaled_arrayName);
            // The buffer is freed as soon as the native call returns, so it is valid only for the
            // length of that call.
            Marshal.FreeHGlobal(native_offset_0);
            native_offset = new IntPtr((void *)native_retVal);
            return new vtkSelection(native_offset, false);
        }
        
        /// <summary>
        /// Writes the ids of the items that input selects in data into indices. fieldType is passed
        /// through unchanged to tell the native side which kind of item to collect.
        /// </summary>
        public static unsafe void GetSelectedItems(vtkSelection input, vtkDataObject data, int fieldType, vtkIdTypeArray indices)
        {
            global::vtkIdTypeArray *native_indices;
            global::vtkDataObject *native_data;
            global::vtkSelection *native_input;
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkDataObjectDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // Indices is checked last. Because its native pointer is what gets passed, anything
            // the native call writes there can be read through the caller's own wrapper
            // afterwards.
            IntPtr indicesRef = indices.GetNativePointer();
            native_indices = Module1.vtkIdTypeArrayDownCast((global::vtkObjectBase *)indicesRef.ToPointer());
            if (native_indices == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkConvertSelection_GetSelectedItems(native_input, native_data, fieldType, native_indices);
        }
        
        /// <summary>
        /// Fills indices with the vertices of graph data that input selects. The data argument is
        /// cast to the graph type, not to the general data-object type.
        /// </summary>
        public static unsafe void GetSelectedVertices(vtkSelection input, vtkGraph data, vtkIdTypeArray indices)
        {
            global::vtkIdTypeArray *native_indices;
            global::vtkGraph *native_data;
            global::vtkSelection *native_input;
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkGraphDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr indicesRef = indices.GetNativePointer();
            native_indices = Module1.vtkIdTypeArrayDownCast((global::vtkObjectBase *)indicesRef.ToPointer());
            if (native_indices == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkConvertSelection_GetSelectedVertices(native_input, native_data, native_indices);
        }
        
        /// <summary>
        /// Fills indices with the edges of graph data that input selects. The argument checks
        /// follow the same order as in GetSelectedVertices.
        /// </summary>
        public static unsafe void GetSelectedEdges(vtkSelection input, vtkGraph data, vtkIdTypeArray indices)
        {
            global::vtkIdTypeArray *native_indices;
            global::vtkGraph *native_data;
            global::vtkSelection *native_input;
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkGraphDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr indicesRef = indices.GetNativePointer();
            native_indices = Module1.vtkIdTypeArrayDownCast((global::vtkObjectBase *)indicesRef.ToPointer());
            if (native_indices == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkConvertSelection_GetSelectedEdges(native_input, native_data, native_indices);
        }
        
        /// <summary>
        /// Fills indices with the points of data set data that input selects. Data must cast to the
        /// data-set type or the method throws.
        /// </summary>
        public static unsafe void GetSelectedPoints(vtkSelection input, vtkDataSet data, vtkIdTypeArray indices)
        {
            global::vtkIdTypeArray *native_indices;
            global::vtkDataSet *native_data;
            global::vtkSelection *native_input;
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkDataSetDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr indicesRef = indices.GetNativePointer();
            native_indices = Module1.vtkIdTypeArrayDownCast((global::vtkObjectBase *)indicesRef.ToPointer());
            if (native_indices == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkConvertSelection_GetSelectedPoints(native_input, native_data, native_indices);
        }
        
        /// <summary>
        /// Fills indices with the cells of data set data that input selects. The checks and native
        /// flow match GetSelectedPoints.
        /// </summary>
        public static unsafe void GetSelectedCells(vtkSelection input, vtkDataSet data, vtkIdTypeArray indices)
        {
            global::vtkIdTypeArray *native_indices;
            global::vtkDataSet *native_data;
            global::vtkSelection *native_input;
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkDataSetDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr indicesRef = indices.GetNativePointer();
            native_indices = Module1.vtkIdTypeArrayDownCast((global::vtkObjectBase *)indicesRef.ToPointer());
            if (native_indices == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkConvertSelection_GetSelectedCells(native_input, native_data, native_indices);
        }
        
        /// <summary>
        /// Fills indices with the rows of table data that input selects. Data is cast to the table
        /// type before the native call.
        /// </summary>
        public static unsafe void GetSelectedRows(vtkSelection input, vtkTable data, vtkIdTypeArray indices)
        {
            global::vtkIdTypeArray *native_indices;
            global::vtkTable *native_data;
            global::vtkSelection *native_input;
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkTableDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr indicesRef = indices.GetNativePointer();
            native_indices = Module1.vtkIdTypeArrayDownCast((global::vtkObjectBase *)indicesRef.ToPointer());
            if (native_indices == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            Module1.vtkConvertSelection_GetSelectedRows(native_input, native_data, native_indices);
        }
        
        /// <summary>
        /// Converts input into the selection kind given by the integer type. arrayNames goes along
        /// for conversions that use named arrays, and the result is wrapped like the other To...
        /// helpers.
        /// </summary>
        public static unsafe vtkSelection ToSelectionType(vtkSelection input, vtkDataObject data, int type, vtkStringArray arrayNames)
        {
            global::vtkDataObject *native_data;
            global::vtkSelection *native_input;
            global::vtkStringArray *native_arrayNames;
            IntPtr native_offset;
            global::vtkSelection *native_retVal;
            IntPtr inputRef = input.GetNativePointer();
            native_input = Module1.vtkSelectionDownCast((global::vtkObjectBase *)inputRef.ToPointer());
            if (native_input == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            IntPtr dataRef = data.GetNativePointer();
            native_data = Module1.vtkDataObjectDownCast((global::vtkObjectBase *)dataRef.ToPointer());
            if (native_data == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            // arrayNames is dereferenced whatever type is requested, so passing null here throws
            // NullReferenceException even when no arrays would be needed.
            IntPtr arrayNamesRef = arrayNames.GetNativePointer();
            native_arrayNames = Module1.vtkStringArrayDownCast((global::vtkObjectBase *)arrayNamesRef.ToPointer());
            if (native_arrayNames == null)
            {
                throw new ApplicationException("Could not downcast pointer to native class.");
            }
            native_retVal = Module1.vtkConvertSelection_ToSelectionType(native_input, native_data, type, native_arrayNames);
            native_offset = new IntPtr((void *)native_retVal);
            return new vtkSelection(native_offset, false);
        }
        
        /// <summary>
        /// Builds the managed wrapper, then creates the native object and registers its pointer
        /// with SetNativePointer.
        /// </summary>
        public unsafe vtkConvertSelection() : 
                base(false)
        {
            bool succeeded = false;
            try
            {
                IntPtr native_obj;
                native_obj = new IntPtr((void *)Module1.vtkConvertSelection_new());
                SetNativePointer(native_obj);
                succeeded = true;
            }
            finally
            {
                // Reached with succeeded false only if creating or registering the native object
                // threw. Disposing the base here keeps a half-built wrapper from staying live
                // while the exception propagates.
                if ((succeeded == false))
                {
                    base.Dispose(true);
                }
            }
        }
        
        /// <summary>
        /// Passes donothing to the base constructor and creates no native object. The bool is
        /// marshalled as a single byte.
        /// </summary>
        public vtkConvertSelection([MarshalAs(UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        /// <summary>
        /// Wraps an existing native pointer. NewInstance, SafeDownCast and the static helpers'
        /// return values do not come through here, because they build vtkSelection or their own
        /// type.
        /// </summary>
        public vtkConvertSelection(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        /// <summary>
        /// Holds nothing of its own to release, so it passes the disposing flag unchanged to the
        /// base class. The finally block guarantees that the base call runs.
        /// </summary>
        protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
        {
            if (disposing)
            {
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
