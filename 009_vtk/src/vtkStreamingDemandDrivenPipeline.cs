/*
 * Exposes a native streaming demand-driven pipeline to managed code, with piece, extent, time
 * step, priority and extent translator calls plus static getters for information keys. Instance
 * methods share one sequence: read the stored native pointer, convert it with m_Internal.UpCast,
 * throw ApplicationException if that gives null, then call the matching native entry point.
 * Methods returning native objects wrap the pointer in a new managed wrapper built with bConst
 * false, so two calls never share a managed object. The static key getters need no instance and
 * make no pointer check.
 */
namespace vtk
{
  public partial class vtkStreamingDemandDrivenPipeline : vtkDemandDrivenPipeline
  {
    public string GetClassName()
    {
      // UpCast turns the stored pointer into the internal handle type that the native entry points
      // take. A null handle means the pointer cannot be used as this class, so the call is refused
      // with ApplicationException before reaching native code. The same guard opens every instance
      // method below.
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineGetClassName
        (__CastBack);
      // PtrToStringAnsi copies the null-terminated ANSI text at the returned pointer into a new
      // managed string, giving null for a zero pointer; the native buffer itself is not freed
      // here.
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__retVal);
    }
    
    public unsafe vtkStreamingDemandDrivenPipeline NewInstance()
    {
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __result_native = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineNewInstance
        (__CastBack);
      // The native result is adopted with bConst false. A fresh wrapper is allocated on every
      // call, so ReferenceEquals on two results is false even when both wrap the same native
      // object.
      vtkStreamingDemandDrivenPipeline __result_retobject =  
        new vtkStreamingDemandDrivenPipeline(__result_native, false) ;
      return __result_retobject;
    }
    
    public new static unsafe vtkStreamingDemandDrivenPipeline SafeDownCast(vtkObject o)
    {
      vtkObject.m_Internal.vtkObject __CastBack = null;
      // The argument's own pointer is checked, through the vtkObject internal type, so any wrapper
      // deriving from vtkObject can be passed; this static method never touches an instance
      // pointer.
      System.IntPtr __vtkPtr = ((vtkObjectBase)o).GetNativePointer();
      __CastBack = vtkObject.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      // Whether the object really is a streaming pipeline is decided by the native SafeDownCast;
      // the pointer it returns is wrapped as returned.
      System.IntPtr __result_native = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineSafeDownCast
        (__CastBack);
      vtkStreamingDemandDrivenPipeline __result_retobject =  
        new vtkStreamingDemandDrivenPipeline(__result_native, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// Propagate the update extent from the output port to the pipeline.
    ///  Satisfy any request for UPDATE_NUMBER_OF_PIECES, etc.
    /// </summary> 
    public unsafe int PropagateUpdateExtent(int outputPort)
    {
      // outputPort is passed through with no range check here, and the int result comes straight
      // from the native call.
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      return vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelinePropagateUpdateExtent
        (__CastBack, outputPort);
    }
    
    /// <summary>
    /// Forwards port and n in that order and returns the native int result;
    /// SetMaximumNumberOfPieces(0, 4) reaches native code as port 0 and n 4, with neither value
    /// validated.
    /// </summary>
    public unsafe int SetMaximumNumberOfPieces(int port, int n)
    {
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      return vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineSetMaximumNumberOfPieces
        (__CastBack, port, n);
    }
    
    /// <summary>
    /// Queries native code on every call; the wrapper keeps no copy of the value for the port.
    /// </summary>
    public unsafe int GetMaximumNumberOfPieces(int port)
    {
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      return vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineGetMaximumNumberOfPieces
        (__CastBack, port);
    }
    
    /// <summary>
    /// Set the update extent on specific port. Return value says if I
    ///  had to change my request.
    /// </summary> 
    public unsafe int SetUpdateExtentToWholeExtent(int port)
    {
      // Unlike SetUpdateExtent, no piece, piece count or ghost values are supplied; only the port
      // reaches native code.
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      return vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineSetUpdateExtentToWholeExtent
        (__CastBack, port);
    }
    
    /// <summary>
    /// The four ints are forwarded by position, so swapping piece and numPieces at a call site
    /// still compiles. For example, (0, 1, 4, 0) reaches native code as port 0, piece 1, numPieces
    /// 4 and ghostLevel 0.
    /// </summary>
    public unsafe int SetUpdateExtent(int port, int piece, int numPieces, int ghostLevel)
    {
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      return vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineSetUpdateExtent
        (__CastBack, port, piece, numPieces, ghostLevel);
    }
    
    /// <summary>
    /// Follows the same pattern as SetUpdateExtent but with major and minor in place of a single
    /// piece; all five ints go to native code unchanged, in declaration order.
    /// </summary>
    public unsafe int SetSplitUpdateExtent(int port, int major, int minor, int numPieces, int ghostLevel)
    {
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      return vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineSetSplitUpdateExtent
        (__CastBack, port, major, minor, numPieces, ghostLevel);
    }
    
    /// <summary>
    /// time is forwarded as a double without rounding or range check.
    /// </summary>
    public unsafe int SetUpdateTimeStep(int port, double time)
    {
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      return vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineSetUpdateTimeStep
        (__CastBack, port, time);
    }
    
    /// <summary>
    /// flag is an int, not a bool, so any value, not only 0 or 1, is handed to native code as
    /// given.
    /// </summary>
    public unsafe int SetRequestExactExtent(int port, int flag)
    {
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      return vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineSetRequestExactExtent
        (__CastBack, port, flag);
    }
    
    /// <summary>
    /// Returns the native int for the port directly, without mapping it to a bool.
    /// </summary>
    public unsafe int GetRequestExactExtent(int port)
    {
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      return vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineGetRequestExactExtent
        (__CastBack, port);
    }
    
    /// <summary>
    /// The translator is checked before this instance, so an unusable translator raises before this
    /// object's pointer is looked at. Both checks throw the same message, which does not say which
    /// pointer failed.
    /// </summary>
    public unsafe int SetExtentTranslator(int port, vtkExtentTranslator translator)
    {
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      vtkExtentTranslator.m_Internal.vtkExtentTranslator __translatorCastBack =
        null;
      System.IntPtr __translatorVtkPtr =
          ((vtkObjectBase)translator).GetNativePointer();
      __translatorCastBack =
          vtkExtentTranslator.m_Internal.UpCast(__translatorVtkPtr);
      if (__translatorCastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      // The native call receives the translator's internal handle, not the managed wrapper; this
      // method does not store the wrapper object itself.
      return vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineSetExtentTranslator
        (__CastBack, port, __translatorCastBack);
    }
    
    /// <summary>
    /// Every call wraps the returned native pointer in a new vtkExtentTranslator built with bConst
    /// false, so repeated calls for the same port give distinct managed objects.
    /// </summary>
    public unsafe vtkExtentTranslator GetExtentTranslator(int port)
    {
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      System.IntPtr __result_native = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineGetExtentTranslator
        (__CastBack, port);
      vtkExtentTranslator __result_retobject =  
        new vtkExtentTranslator(__result_native, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// Keys used to specify request in pipeline information.
    /// </summary> 
    public static unsafe vtkInformationRequestKey REQUEST_UPDATE_EXTENT() 
    {
      // Static, so no instance pointer or UpCast check is involved; each call wraps the native key
      // pointer in a new vtkInformationRequestKey with bConst false.
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineREQUEST_UPDATE_EXTENT
        ();
      vtkInformationRequestKey __result_retobject =  
        new vtkInformationRequestKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// Because these getters allocate, calling them in a tight loop creates one wrapper per call;
    /// holding the result in a local avoids that.
    /// </summary>
    public static unsafe vtkInformationRequestKey REQUEST_UPDATE_EXTENT_INFORMATION() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineREQUEST_UPDATE_EXTENT_INFORMATION
        ();
      vtkInformationRequestKey __result_retobject =  
        new vtkInformationRequestKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// Wrapped as an integer key; the wrapper type fixes which typed key API the caller gets.
    /// </summary>
    public static unsafe vtkInformationIntegerKey CONTINUE_EXECUTING() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineCONTINUE_EXECUTING
        ();
      vtkInformationIntegerKey __result_retobject =  
        new vtkInformationIntegerKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// Wrapped as vtkInformationObjectBaseKey, unlike the integer and vector keys around it.
    /// </summary>
    public static unsafe vtkInformationObjectBaseKey EXTENT_TRANSLATOR() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineEXTENT_TRANSLATOR
        ();
      vtkInformationObjectBaseKey __result_retobject =  
        new vtkInformationObjectBaseKey(__retVal, false) ;
      return __result_retobject;
    }
    
    public static unsafe vtkInformationIntegerKey UPDATE_EXTENT_INITIALIZED() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineUPDATE_EXTENT_INITIALIZED
        ();
      vtkInformationIntegerKey __result_retobject =  
        new vtkInformationIntegerKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// Keys used to store/retrieve information about an update extent on
    ///  information.
    /// </summary> 
    public static unsafe vtkInformationIntegerVectorKey UPDATE_EXTENT() 
    {
      // Returns a vtkInformationIntegerVectorKey, the same wrapper type used for WHOLE_EXTENT
      // further down.
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineUPDATE_EXTENT
        ();
      vtkInformationIntegerVectorKey __result_retobject =  
        new vtkInformationIntegerVectorKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// This getter and the next three all return vtkInformationIntegerKey wrappers and differ only
    /// in the native entry point they call.
    /// </summary>
    public static unsafe vtkInformationIntegerKey UPDATE_PIECE_NUMBER() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineUPDATE_PIECE_NUMBER
        ();
      vtkInformationIntegerKey __result_retobject =  
        new vtkInformationIntegerKey(__retVal, false) ;
      return __result_retobject;
    }
    
    public static unsafe vtkInformationIntegerKey UPDATE_NUMBER_OF_PIECES() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineUPDATE_NUMBER_OF_PIECES
        ();
      vtkInformationIntegerKey __result_retobject =  
        new vtkInformationIntegerKey(__retVal, false) ;
      return __result_retobject;
    }
    
    public static unsafe vtkInformationIntegerKey UPDATE_NUMBER_OF_GHOST_LEVELS() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineUPDATE_NUMBER_OF_GHOST_LEVELS
        ();
      vtkInformationIntegerKey __result_retobject =  
        new vtkInformationIntegerKey(__retVal, false) ;
      return __result_retobject;
    }
    
    public static unsafe vtkInformationIntegerKey UPDATE_EXTENT_TRANSLATED() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineUPDATE_EXTENT_TRANSLATED
        ();
      vtkInformationIntegerKey __result_retobject =  
        new vtkInformationIntegerKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// Keys used to store/retrieve information about the whole extent and
    ///  exactness requirements.
    /// </summary> 
    public static unsafe vtkInformationIntegerVectorKey WHOLE_EXTENT() 
    {
      // Wrapped as an integer vector key; the two bounding box getters below use double vector
      // keys instead.
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineWHOLE_EXTENT
        ();
      vtkInformationIntegerVectorKey __result_retobject =  
        new vtkInformationIntegerVectorKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// This static key getter is separate from the instance methods SetMaximumNumberOfPieces and
    /// GetMaximumNumberOfPieces, which go through a port and an instance pointer.
    /// </summary>
    public static unsafe vtkInformationIntegerKey MAXIMUM_NUMBER_OF_PIECES() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineMAXIMUM_NUMBER_OF_PIECES
        ();
      vtkInformationIntegerKey __result_retobject =  
        new vtkInformationIntegerKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// This getter and PIECE_BOUNDING_BOX return vtkInformationDoubleVectorKey wrappers.
    /// </summary>
    public static unsafe vtkInformationDoubleVectorKey WHOLE_BOUNDING_BOX() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineWHOLE_BOUNDING_BOX
        ();
      vtkInformationDoubleVectorKey __result_retobject =  
        new vtkInformationDoubleVectorKey(__retVal, false) ;
      return __result_retobject;
    }
    
    public static unsafe vtkInformationDoubleVectorKey PIECE_BOUNDING_BOX() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelinePIECE_BOUNDING_BOX
        ();
      vtkInformationDoubleVectorKey __result_retobject =  
        new vtkInformationDoubleVectorKey(__retVal, false) ;
      return __result_retobject;
    }
    
    public static unsafe vtkInformationIntegerKey EXACT_EXTENT() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineEXACT_EXTENT
        ();
      vtkInformationIntegerKey __result_retobject =  
        new vtkInformationIntegerKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// Keys used to store/retrieve time information.
    /// </summary> 
    public static unsafe vtkInformationDoubleVectorKey TIME_STEPS() 
    {
      // TIME_STEPS, TIME_RANGE and UPDATE_TIME_STEPS all return double vector key wrappers, while
      // SetUpdateTimeStep takes a single double per call.
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineTIME_STEPS
        ();
      vtkInformationDoubleVectorKey __result_retobject =  
        new vtkInformationDoubleVectorKey(__retVal, false) ;
      return __result_retobject;
    }
    
    public static unsafe vtkInformationDoubleVectorKey TIME_RANGE() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineTIME_RANGE
        ();
      vtkInformationDoubleVectorKey __result_retobject =  
        new vtkInformationDoubleVectorKey(__retVal, false) ;
      return __result_retobject;
    }
    
    public static unsafe vtkInformationDoubleVectorKey UPDATE_TIME_STEPS() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineUPDATE_TIME_STEPS
        ();
      vtkInformationDoubleVectorKey __result_retobject =  
        new vtkInformationDoubleVectorKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// The only getter here wrapped as vtkInformationDoubleKey, a scalar double key.
    /// </summary>
    public static unsafe vtkInformationDoubleKey PRIORITY() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelinePRIORITY
        ();
      vtkInformationDoubleKey __result_retobject =  
        new vtkInformationDoubleKey(__retVal, false) ;
      return __result_retobject;
    }
    
    public static unsafe vtkInformationIntegerKey REMOVE_ATTRIBUTE_INFORMATION() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineREMOVE_ATTRIBUTE_INFORMATION
        ();
      vtkInformationIntegerKey __result_retobject =  
        new vtkInformationIntegerKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// This one is an integer key, while FAST_PATH_OBJECT_TYPE and FAST_PATH_ID_TYPE are string
    /// keys and FAST_PATH_OBJECT_ID is an id-type key.
    /// </summary>
    public static unsafe vtkInformationIntegerKey FAST_PATH_FOR_TEMPORAL_DATA() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineFAST_PATH_FOR_TEMPORAL_DATA
        ();
      vtkInformationIntegerKey __result_retobject =  
        new vtkInformationIntegerKey(__retVal, false) ;
      return __result_retobject;
    }
    
    public static unsafe vtkInformationStringKey FAST_PATH_OBJECT_TYPE() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineFAST_PATH_OBJECT_TYPE
        ();
      vtkInformationStringKey __result_retobject =  
        new vtkInformationStringKey(__retVal, false) ;
      return __result_retobject;
    }
    
    public static unsafe vtkInformationStringKey FAST_PATH_ID_TYPE() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineFAST_PATH_ID_TYPE
        ();
      vtkInformationStringKey __result_retobject =  
        new vtkInformationStringKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// The only getter here that returns vtkInformationIdTypeKey.
    /// </summary>
    public static unsafe vtkInformationIdTypeKey FAST_PATH_OBJECT_ID() 
    {
      System.IntPtr __retVal = 
        vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineFAST_PATH_OBJECT_ID
        ();
      vtkInformationIdTypeKey __result_retobject =  
        new vtkInformationIdTypeKey(__retVal, false) ;
      return __result_retobject;
    }
    
    /// <summary>
    /// Returns the native double unchanged; nothing about the priority is computed or stored on the
    /// managed side.
    /// </summary>
    public unsafe double ComputePriority()
    {
      vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipeline __CastBack =
        null;
      System.IntPtr __vtkPtr = this.m_instance;
      __CastBack = vtkStreamingDemandDrivenPipeline.m_Internal.UpCast(__vtkPtr);
      if (__CastBack == null)
      {
        throw new System.ApplicationException
          ("Could not downcast pointer to native class.");
      }
      return vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineComputePriority
        (__CastBack);
    }

    
    /// <summary>
    /// base(false) selects the base constructor taking a bool, and the native object is then
    /// created by this class's own New entry point and handed to SetNativePointer.
    /// </summary>
    public unsafe vtkStreamingDemandDrivenPipeline(): base(false)
    {
      bool __succeeded = false;
      try
      {
        System.IntPtr __vtkPtr = 
            vtkStreamingDemandDrivenPipeline.m_Internal.vtkStreamingDemandDrivenPipelineNew();
        base.SetNativePointer(__vtkPtr);
        __succeeded = true;
      }
      finally
      {
        // If New or SetNativePointer throws, __succeeded remains false and the base is disposed
        // before the exception propagates.
        if (__succeeded == false) { base.Dispose(true); }
      }
    }
    
    /// <summary>
    /// Forwards the flag to the base without creating a native object here;
    /// vtkCachedStreamingDemandDrivenPipeline calls it with false so that it can create its own
    /// native object.
    /// </summary>
    public vtkStreamingDemandDrivenPipeline(bool donothing) : base(donothing) {}

    /// <summary>
    /// Adopts an existing native pointer; NewInstance and SafeDownCast use it with bConst false.
    /// </summary>
    public vtkStreamingDemandDrivenPipeline(System.IntPtr native, bool bConst) : base(native, bConst) {}
    
    private void ____S____()
    {
    }
    
    /// <summary>
    /// With disposing true, the empty ____S____ runs inside try so that the base Dispose in finally
    /// still runs if it throws; with false, the base is called directly.
    /// </summary>
    protected override void Dispose(bool disposing)
    {
      if (disposing)
      {
        try
        {
          ____S____();
        }
        finally
        {
          base.Dispose(disposing);
        }
      }
      else
      {
        base.Dispose(disposing);
      }
    }
  }
}
