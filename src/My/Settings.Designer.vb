Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.5.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property key() As String
            Get
                Return CType(Me("key"),String)
            End Get
            Set
                Me("key") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property install_date() As Date
            Get
                Return CType(Me("install_date"),Date)
            End Get
            Set
                Me("install_date") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_name() As Integer
            Get
                Return CType(Me("order_name"),Integer)
            End Get
            Set
                Me("order_name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_path() As Integer
            Get
                Return CType(Me("order_path"),Integer)
            End Get
            Set
                Me("order_path") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_size() As Integer
            Get
                Return CType(Me("order_size"),Integer)
            End Get
            Set
                Me("order_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_times() As Integer
            Get
                Return CType(Me("order_times"),Integer)
            End Get
            Set
                Me("order_times") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_type() As Integer
            Get
                Return CType(Me("order_type"),Integer)
            End Get
            Set
                Me("order_type") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_modified() As Integer
            Get
                Return CType(Me("order_modified"),Integer)
            End Get
            Set
                Me("order_modified") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_created() As Integer
            Get
                Return CType(Me("order_created"),Integer)
            End Get
            Set
                Me("order_created") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property width_name() As Integer
            Get
                Return CType(Me("width_name"),Integer)
            End Get
            Set
                Me("width_name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property width_path() As Integer
            Get
                Return CType(Me("width_path"),Integer)
            End Get
            Set
                Me("width_path") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property width_size() As Integer
            Get
                Return CType(Me("width_size"),Integer)
            End Get
            Set
                Me("width_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property width_times() As Integer
            Get
                Return CType(Me("width_times"),Integer)
            End Get
            Set
                Me("width_times") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property width_type() As Integer
            Get
                Return CType(Me("width_type"),Integer)
            End Get
            Set
                Me("width_type") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property width_modified() As Integer
            Get
                Return CType(Me("width_modified"),Integer)
            End Get
            Set
                Me("width_modified") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property width_created() As Integer
            Get
                Return CType(Me("width_created"),Integer)
            End Get
            Set
                Me("width_created") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property window_width() As Integer
            Get
                Return CType(Me("window_width"),Integer)
            End Get
            Set
                Me("window_width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property window_height() As Integer
            Get
                Return CType(Me("window_height"),Integer)
            End Get
            Set
                Me("window_height") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property window_left() As Integer
            Get
                Return CType(Me("window_left"),Integer)
            End Get
            Set
                Me("window_left") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property window_top() As Integer
            Get
                Return CType(Me("window_top"),Integer)
            End Get
            Set
                Me("window_top") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property upgraded() As Boolean
            Get
                Return CType(Me("upgraded"),Boolean)
            End Get
            Set
                Me("upgraded") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property lang() As String
            Get
                Return CType(Me("lang"),String)
            End Get
            Set
                Me("lang") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property filter() As String
            Get
                Return CType(Me("filter"),String)
            End Get
            Set
                Me("filter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sort_col() As Integer
            Get
                Return CType(Me("sort_col"),Integer)
            End Get
            Set
                Me("sort_col") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sort_order() As Global.System.Windows.Forms.SortOrder
            Get
                Return CType(Me("sort_order"),Global.System.Windows.Forms.SortOrder)
            End Get
            Set
                Me("sort_order") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property autorun() As Boolean
            Get
                Return CType(Me("autorun"),Boolean)
            End Get
            Set
                Me("autorun") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/?source=ara-ui")>  _
        Public Property u_company() As String
            Get
                Return CType(Me("u_company"),String)
            End Get
            Set
                Me("u_company") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/advanced-recent-access/?source=ui")>  _
        Public Property u_home() As String
            Get
                Return CType(Me("u_home"),String)
            End Get
            Set
                Me("u_home") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/advanced-recent-access/?selectedTab=updates")>  _
        Public Property u_updates() As String
            Get
                Return CType(Me("u_updates"),String)
            End Get
            Set
                Me("u_updates") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/contact.htm")>  _
        Public Property u_support() As String
            Get
                Return CType(Me("u_support"),String)
            End Get
            Set
                Me("u_support") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/translate.htm")>  _
        Public Property u_translate() As String
            Get
                Return CType(Me("u_translate"),String)
            End Get
            Set
                Me("u_translate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/advanced-recent-access/?selectedTab=recommend")>  _
        Public Property u_recommend() As String
            Get
                Return CType(Me("u_recommend"),String)
            End Get
            Set
                Me("u_recommend") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.facebook.com/ExampleVendor/")>  _
        Public Property u_facebook() As String
            Get
                Return CType(Me("u_facebook"),String)
            End Get
            Set
                Me("u_facebook") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://twitter.com/ExampleVendor")>  _
        Public Property u_twitter() As String
            Get
                Return CType(Me("u_twitter"),String)
            End Get
            Set
                Me("u_twitter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/advanced-recent-access/help.htm")>  _
        Public Property u_help() As String
            Get
                Return CType(Me("u_help"),String)
            End Get
            Set
                Me("u_help") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/contact.htm?selectedTab=key")>  _
        Public Property u_key() As String
            Get
                Return CType(Me("u_key"),String)
            End Get
            Set
                Me("u_key") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/advanced-recent-access/ara.zip")>  _
        Public Property u_installer() As String
            Get
                Return CType(Me("u_installer"),String)
            End Get
            Set
                Me("u_installer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://vendor.example/advanced-recent-access/latestver.txt")>  _
        Public Property u_ver() As String
            Get
                Return CType(Me("u_ver"),String)
            End Get
            Set
                Me("u_ver") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/advanced-recent-access/order.htm?source=ui")>  _
        Public Property u_order() As String
            Get
                Return CType(Me("u_order"),String)
            End Get
            Set
                Me("u_order") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("._doc._docx._xls._xlsx.123.12m.1st.3dr.4dv.4ui.602.aam.ab3.abcd.abp.abw.aby.ac"& _ 
            "c.acsm.act.adb.adcp.adf.adoc.adt.adx.aep.afp.aft.aifb.aim.ald.ali.anh.anme.ans.a"& _ 
            "ntmpl.ao.ap.apkg.apnx.apt.article.asc.ascii.ase.ast.aty.av.ava.avery.aw.awp.aws"& _ 
            ".awt.aww.azw.azw1.azw3.azw4.bad.bbs.bcf.bci.bcm.bcp.bdic.bdp.bdr.bean.bgl.bgt.bi"& _ 
            "b.bibtex.bin.biz.bjo.bk.bkk.bks.blb.bld.blg.blk.bml.bmml.bna.boc.book.bookte"& _ 
            "mplate.box.bpf.bpnueb.bro.brw.brx.btd.btm.btw.bvp.bzabw.cadoc.caj.cal.calca.cap"& _ 
            ".capt.cbc.cbf.cd2.cdf.cdml.cdoc.cdx.ceb.cebx.cedprj.cel.cell.celtx.ch3.chai.chai"& _ 
            "t.charset.chord.ckt.cl2arc.cl2doc.cl2lyt.cl2tpl.cld.clkb.clkbd.clkc.clkd.clm.cl"& _ 
            "p.clt.cma.cna.cndx.cnm.cod.comic.comicdoc.comiclife.compositiontemplate.consis.c"& _ 
            "ontact.cov.cpe.cph.cpy.crtr.crtx.crwl.csa.csd.cst.csv.ctf.cub.cvd.cvn.cvw.cw.cws"& _ 
            ".cwt.cyi.dal.dam.das.dat.dbd.dca.dcf.dcm.dcmd.dcx.ddc.ddcx.de.def.del.dex.dfg.d"& _ 
            "fproj.dfti.dgs.dif.dii.dis.diz.dm2.dmsp.dmtemplate.dne.dnl.doc.dockzip.docm.docx"& _ 
            ".docxml.docz.dot.dotm.dotx.dox.dpd.dra.drl.drmx.drmz.dropbox.dsb.dsc.dsy.dsz.dtl"& _ 
            ".dtp.dtx.dvdproj.dvi.dvo.dwd.dwdoc.dwi.dx.dxb.dxp.ea.eal.ebk.ebuild.eddx.edi.ed"& _ 
            "n.edrwx.edx.edxz.efx.egp.eio.eit.el4.elp.emb.emf.eml.emlx.emlxpart.emulecollectio"& _ 
            "n.enc.enex.enl.env.epp.epub.epw.er1.err.ess.esx.etd.etf.etx.euc.ev.exif.exp.exx."& _ 
            "fadein.faq.fax.fb2.fbl.fcdt.fcf.fcpevent.fcs.fd2.fdb.fdd.fdf.fdr.fds.fdt.fdx.fdx"& _ 
            "t.fey.fft.ffwp.fgc.fgs.fhc.fil.fkb.flb.flo.flowchart.flp.flr.flw.fm.fmat.fmc.fob"& _ 
            ".fods.fodt.folio.fop.form.fountain.fox.fp.fp3.fpe.fpsl.fpt.fr3.frdoc.frf.fro.frt"& _ 
            ".fsc.fsd.ftw.fwdn.fxm.fxp.gan.gbr.gc.gcw.gde.gdoc.gdocx.gdt.ged.gedcom.gem.ggb.g"& _ 
            "md.gnm.gno.gnumeric.gofin.gpd.gpi.gpn.grade.grf.grk.grr.grv.gs.gsd.gsheet.gslide"& _ 
            "s.gsp.gthr.gtp.gv.gwb.gwk.h12.h13.h17.han.hbk.hcdt.hcr.hcu.hda.hdf.hfd.hft.hht.h"& _ 
            "l.hmk.hml.hpd.hpt.hs.hst.html0.htmlz.htxt.htz4.htz5.hwdt.hwp.hyv.hz.i5z.iba.iboo"& _ 
            "ks.icap.icml.icmt.id2.idap.idml.idms.idpk.idx.ifd.igc.ii.iif.iil.ildoc.ima.imm.i"& _ 
            "mp.imt.imtx.imx.in.incd.inct.incx.ind.indb.indd.indl.indp.inds.indt.infopathxml."& _ 
            "ink.inlx.inp.inx.ip.ipf.ipspot.isale.isaletemplate.isallic.isd.isf.itl.itm.itmsp"& _ 
            ".itx.ivt.ixb.jarvis.jdb.jef.jis.jmp.jnp.jnt.joboptions.joe.jp1.jph.jrprint.jrtf."& _ 
            "jsd.jtd.jtp.jtx.jwc.jwpub.kap.kdc.kes.key.keychain.kfx.kid.kismac.klg.knt.kon.ko"& _ 
            "ob.kpf.kpp.kpr.kpx.kpz.kth.kwd.l6t.lab.latex.lbl.lbt.lcm.ldif.lgh.lgi.lib.lis.li"& _ 
            "t.livereg.liveupdate.lix.lld.lma.lms.lmx.lnt.log.lp2.lp7.lpdf.lrf.lrs.lrx.lsc.ls"& _ 
            "f.lsl.lst.ltf.ltr.ltx.lue.luf.lvm.lwp.lxfml.lyt.lyx.m.mai.mailstationery.man.mar"& _ 
            ".mars.mart.mat.max.mbbk.mbg.mbox.mbp.mbx.mcd.mcdx.mcsp.mcsx.mcw.md.mdc.mdf.mdi."& _ 
            "mdj.mdl.mdm.mdsx.mdx.me.mell.mellel.menc.met.mex.mfo.mfp.mft.mga.mif.min.mjk.mls"& _ 
            ".mmap.mmc.mmf.mml.mmp.mnc.mno.mnt.mobi.moho.mosaic.mox.mph.mpkt.mpp.mpx.mrg.msg."& _ 
            "mtc.mth.mtw.mvd.mvdx.mvtx.mw.mwd.mwf.mwl.mwp.mws.myi.nb.nbp.ncorx.ncss.ncx.ndk.n"& _ 
            "doc.ndx.net.nfo.ngloss.nitf.njx.nmbtemplate.not.note.notebook.notes.now.np.npl.n"& _ 
            "pp.npt.nrl.nud.numbers.numbers-tef.nva.nwctxt.nwm.nwp.obj.ocr.odif.odm.odo.odp.o"& _ 
            "ds.odt.odx.oeaccount.oeb.oebzip.ofc.ofl.oft.ofx.ogw.ogwu.ola.omp.ond.one.oo3.oo"& _ 
            "3template.opd.opeico.openbsd.opf.opju.opx.orb.ort.otln.otp.ots.ott.out.ova.ovf.o"& _ 
            "xps.p65.p7s.pa.paf.pages.pages-tef.pcapng.pcb.pcl.pcr.pct.pd4.pd5.pdas.pdb.pde.p"& _ 
            "der.pdf.pdf-1.pdfxml.pdg.pdh.pdm.pdp.pdpcmd.pdr.pds.pdw.pdwr.pdx.pdz.pef.pex.pfc"& _ 
            ".pff.pfl.pfx.pgs.phb.phl.phm.photoslibrary.pj2.pjm.pka.pkb.pkh.pks.pkt.plain.pla"& _ 
            "ntuml.plw.pm4.pm5.pm6.pmd.pmdx.pml.pmlz.pmo.pmv.pmvx.pmx.pnh.pobi.pod.poi.potm.p"& _ 
            "otx.ppf.ppp.pps.ppsm.ppsx.ppt.pptm.pptx.ppx.prc.prdx.prj.prn.pro6plx.prs.prt.psg"& _ 
            ".psproj.psr.pst.psw.ptb.ptf.ptn.ptx.ptz.pu.pub.publication.pvj.pvm.pwd.pwdp.pwdp"& _ 
            "l.pwi.pwr.pwt.pxf.pxl.pzf.pzfx.q08.q09.q3c.qb2009.qb2011.qb2012.qb2013.qb2014.qb"& _ 
            "2017.qbw.qdf.qdl.qfx.qif.qmbl.qmk.qmtf.qpb.qpf.qpt.qpw.qrp.quicken2015.quicken20"& _ 
            "17.quickendata.quid.qvw.qxb.qxd.qxp.qxt.rad.ral.rap.rb4.rbt.rcg.rdb.rdf.readme.r"& _ 
            "els.ret.rfa.rfd.rfo.rft.rgo.ris.rlf.rmr.rnq.roadtrip.rod.rodz.rou.rox.rp.rpc.rpp"& _ 
            ".rpt.rptr.rpx.rsc.rsm.rst.rsv.rtd.rte.rtf.rtfd.rtx.run.rvf.rvt.rwt.rzb.rzk.rzn.r"& _ 
            "zs.saf.safetext.sam.sar.sav.save.sbk.sbv.sc45.sca.scc.scd.scm.scriv.scrivx.sct.s"& _ 
            "cut4.scw.sdc.sdf.sdm.sdoc.sdp.sds.sdt.sdw.se.sen.seo.session.sgm.sgml.shw.sig.si"& _ 
            "mp.sjd.skcard.sla.sle.slk.slp.slx.sma.smf.smmx.sms.snag.snapfireshow.snb.snp.sp."& _ 
            "spl.spl7.sps.spub.spv.sq.sqd.sqr.ssa.sta.stc.stm.story.stp.strings.studio.studio"& _ 
            "3.stw.sty.styk.stykz.sub.sublime-project.sublime-snippet.sublime-workspace.svf.s"& _ 
            "wk.sxc.sxg.sxw.t05.t06.t07.t08.t09.t10.t11.t12.t13.t16.t18.t2d.ta9.tab.tar.tax20"& _ 
            "09.tax2010.tax2011.tax2012.tax2013.tax2015.tax2016.tax2017.tax2018.tax2019.tb.tb"& _ 
            "k.tbl.tcc.tcr.tcx.tdb.tdf.tdl.tdm.tds.tdt.te3.tef.template.tet.tex.text.textclip"& _ 
            "ping.tfa.thp.tk3.tkfl.tlb.tm.tmd.tmdx.tmv.tmvt.tmvx.tmx.topc.totalslayout.tp3.tp"& _ 
            "b.tpc.tpf.tpz.tr.tr3.tra.trd.trelby.trk.trs.tst.tsv.tt10.tt12.tt13.tt18.ttk.tvj."& _ 
            "twb.twh.txd.txf.txt.u10.u3i.uccapilog.ulf.ulz.unauth.unx.uof.uos.uot.upd.upoi.us"& _ 
            "r.utf8.utxt.uwl.uxf.vbk.vcd.vce.vcf.vcs.vct.vdb.vdf.vdx.vfc.vi.vmt.vnt.vok.vp.vr"& _ 
            "d.vsx.vtx.vw.vxml.wab.wb2.wb3.wbk.wdf.wea.webdoc.webtemplate.webtheme.webz.wgt.w"& _ 
            "indowslivecontact.wjr.wki.wkq.wks.wku.wlp.wmga.wn.wnk.wp.wp4.wp5.wp6.wp7.wpa.wpc"& _ 
            ".wpd.wpl.wps.wpt.wpw.wq1.wq2.wr1.wri.wsd.wtb.wtt.wtx.wwf.xar.xbdoc.xbplate.xdb.x"& _ 
            "dl.xdna.xdw.xem.xfd.xfdf.xft.xif.xl.xlc.xlf.xlr.xls.xlsb.xlshtml.xlsm.xlsmhtml.x"& _ 
            "lsx.xlt.xlthtml.xltm.xltx.xmcd.xml.xmlper.xmt.xpg.xpj.xps.xpt.xrdml.xrp.xsl.xsl"& _ 
            "t.xsn.xtp.xwp.xy.xy3.xyp.xyw.xzfx.ybk.zabw.zap.zdc.zdl.zdp.zds.zfx.zmc.zno.zrtf"& _ 
            ".zw.")>  _
        Public Property doc_types() As String
            Get
                Return CType(Me("doc_types"),String)
            End Get
            Set
                Me("doc_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".0.7z.a00.a01.a02.ace.agg.ain.alz.apex.apz.ar.arc.archiver.arduboy.arh.ari.arj.ark"& _ 
            ".asr.b1.b64.b6z.ba.bdoc.bh.bndl.boo.bundle.bz.bz2.bza.bzip.bzip2.c00.c01.c02.c10"& _ 
            ".car.cb7.cba.cbr.cbt.cbz.cdz.cp9.cpgz.cpt.ctx.ctz.cxarchive.czip.daf.dar.dd.deb.dg"& _ 
            "c.dist.dl_.dz.ecs.ecsbx.edz.efw.egg.epi.f.f3z.fdp.fp8.fzbz.fzpz.gca.gmz.gz.gz2.g"& _ 
            "za.gzi.gzip.ha.hbc.hbc2.hbe.hki.hki1.hki2.hki3.hpk.hpkg.hyp.iadproj.ice.ipg.ipk.i"& _ 
            "sh.isx.ita.ize.j.jgz.jhh.jic.jsonlz4.kgb.kz.layout.lbr.lemon.lha.lhzd.libzip.lnx."& _ 
            "lpkg.lqr.lz.lzh.lzm.lzma.lzo.lzx.mbz.mint.mou.mpkg.mzp.nex.npk.nz.oar.opk.oz.p01"& _ 
            ".p19.p7z.pa.package.pae.pak.paq6.paq7.paq8.paq8f.paq8l.paq8p.par.par2.pax.pbi.pc"& _ 
            "v.pea.pet.pf.pim.pit.piz.pkg.prs.psz.pup.puz.pvmz.pwa.qda.r0.r00.r01.r02.r03.r04"& _ 
            ".r1.r2.r21.r30.rar.rev.rk.rnc.rp9.rpm.rss.rte.rz.s00.s01.s02.s09.s7z.sar.sbx.sdc."& _ 
            "sdn.sea.sen.sfg.sfs.sfx.sh.shar.shk.shr.si.sifz.sit.sitx.smpf.snappy.snb.spd.spl."& _ 
            "spm.spt.sqx.sqz.srep.stproj.sy_.taz.tbz.tbz2.tcx.tg.tgz.tlz.tlzma.trs.tx_.txz.tz"& _ 
            ".tzst.uc2.uha.uzip.vem.vfs.vip.vmcz.voca.vpk.vsi.wa.waff.war.warc.wastickers.wdz"& _ 
            ".whl.wlb.wot.wux.xapk.xar.xef.xez.xip.xmcdz.xx.xz.xzm.y.yz.yz1.z.z01.z02.z03.z04"& _ 
            ".zap.zfsendtotarget.zi.zi_.zip.zipx.zix.zl.zoo.zpi.zsplit.zst.zw.zz.tar.jar.")>  _
        Public Property comed_types() As String
            Get
                Return CType(Me("comed_types"),String)
            End Get
            Set
                Me("comed_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".001.2bp.360.3d.3d2.3d4.3da.3dc.3df.3dl.3dm.3dmf.3dmk.3don.3dp.3ds.3dv.3dw.3dx.3"& _ 
            "dxml.3fr.3mf.411.73i.8ca.8ci.8pbs.8xi.a2c.a3d.a8s.abc.abm.ac5.ac6.accountpicture"& _ 
            "-ms.acorn.acr.act.adc.af2.af3.afdesign.afphoto.afx.agif.agp.ai.aic.ais.albm.albu"& _ 
            "m.amdn.amf.an8.ani.anim.animset.animset_ingame.anm.aof.aoi.apd.apm.apng.aps.apx."& _ 
            "ari.arr.art.artb.artwork.arw.asat.ase.aseprite.asy.atf.atl.atm.avatar.avb.awd.aw"& _ 
            "g.b3d.bay.bio.bip.bld.blend.blk.blkrt.blz.bm2.bmc.bmf.bmp.bmq.bmx.bmz.bpg.br3.br"& _ 
            "4.br5.br6.br7.brg.brk.brn.bro.brt.bsk.bss.bti.bto.bvh.bw.c3d.c3z.c4.c4d.caf.cag."& _ 
            "cal.cals.cam.can.cas.ccb.ccp.ccx.cd5.cdc.cdd.cddz.cdg.cdlx.cdmm.cdmt.cdmtz.cdmz."& _ 
            "cdr.cdrapp.cds.cdsx.cdt.cdtx.cdx.ce.cfg.cg.cg3.cga.cgfx.cgm.chr.chrparams.cid.cil"& _ 
            ".cimg.cin.cit.clarify.clip.cm2.cmf.cmod.cmr.cms.cmx.cmz.cnv.colz.cor.cpbitmap.cp"& _ 
            "c.cpd.cpg.cps.cpt.cpx.cpy.cr2.cr3.crf.crw.crz.cs1.csd.csf.csm.cso.csy.ct.cur.cut"& _ 
            ".cv5.cvg.cvi.cvs.cvx.cwt.cxf.cxi.d3d.dae.daz.dbc.dbl.dbm.dbs.dc2.dcm.dcr.dcs.dcx"& _ 
            ".ddb.ddd.ddrw.dds.ddt.ded.des.design.dff.dfs.dgt.dhs.dia.dib.dic.dicom.dif.dimax"& _ 
            ".djv.djvu.dm3.dmc.dmi.dn.dng.dpp.dpr.dpx.drawing.drawit.drf.drw.drz.ds.dsa.dsb.d"& _ 
            "sd.dse.dsf.dsg.dsi.dso.dsv.dt2.dtw.duf.dvl.dwf.dxb.e57.ecw.egc.egg.eip.emf.emz.e"& _ 
            "p.epp.eps.epsf.erf.esc.exp.exr.ezdraw.f3d.fac.face.facefx.facefx_ingame.fal.fax."& _ 
            "fbm.fbx.fc2.fcp.fcz.fff.fg.fh10.fh11.fh3.fh4.fh5.fh6.fh7.fh8.fh9.fhd.fif.fig.fil"& _ 
            ".fits.flif.flt.fmv.fnc.fp.fp3.fpe.fpf.fpg.fpj.fpos.fppx.fpx.frm.fry.fs.fsh.fsq.f"& _ 
            "t10.ft11.ft7.ft8.ft9.ftn.fun.fuse.fx.fxa.fxg.fxl.fxm.fxs.fxt.g3.gbr.gcdp.gdraw."& _ 
            "gem.geo.gfb.gfie.ggr.gif.gih.gim.gks.glb.glf.glm.glox.gls.gltf.gmbck.gmf.gmmod.g"& _ 
            "mspr.gmt.gp4.gpd.graffle.grn.gro.grob.gry.gsd.gstencil.gtemplate.gvdesign.hd2.hd"& _ 
            "p.hdr.hdrp.hdz.heic.heif.hf.hgl.hip.hipnc.hlsl.hpg.hpgl.hpi.hpl.hr.hr2.hrf.hrz.h"& _ 
            "vif.hxn.i3d.ic1.ic2.ic3.ica.icb.icl.icn.icns.ico.icon.iconpackage.icpr.idea.ifc."& _ 
            "iges.igi.igm.igs.igt.igx.iiq.ik.ilbm.imd.img.imj.info.ink.insp.int.iphotoproject"& _ 
            ".ipick.iptheme.ipx.irr.irrmesh.itc2.ithmb.iv.ive.ivr.ivue.iwi.j.j2c.j2k.j3o.j6i."& _ 
            "jas.jb2.jbf.jbg.jbig.jbig2.jbmp.jbr.jfi.jfif.jia.jif.jiff.jng.jp2.jpc.jpd.jpe.jpe"& _ 
            "g.jpf.jpg.jpg2.jpg-large.jps.jpx.jsl.jtf.jwl.jxr.k25.kdc.kdi.kdk.kfm.kfx.kic.kmc"& _ 
            ".kmcobj.kodak.kpg.kra.ktz.lb.lbm.ldm.lif.lip.ljp.llm.lmk.lnd.lp.lps.lrpreview.lt2"& _ 
            ".ltz.lwo.lws.lxf.lxo.lzp.m3.m3d.ma.mac.makerbot.mat.max.maxc.mb.mbm.mc5.mc6.mcs."& _ 
            "mcz.md5anim.md5camera.md5mesh.mdd.mdl.mdp.mdx.meb.mef.mesh.met.mfw.mgc.mgcb.mgf"& _ 
            ".mgmf.mgmt.mgmx.mgs.mgtx.mic.miff.mip.mipmaps.mix.mmat.mng.mnm.mnr.mos.mot.mp.mp"& _ 
            "f.mpj.mpo.mqo.mrb.mrml.mrw.mrxs.ms3d.msh.msk.msp.mtl.mtx.mtz.mu.mud.mvg.mxi.mxm"& _ 
            ".mxs.myl.n2.n3d.nap.ncd.ncr.nct.nef.neo.nff.nif.nlm.nm.nol.nrw.nsbta.nwm.obj.obp"& _ 
            ".obz.oc3.oc4.oc5.oci.oct.odg.odi.off.ogf.ol.omf.oplc.ora.orf.ota.otb.otg.oti.ovp"& _ 
            ".ovr.ozb.ozj.ozt.p21.p2z.p3d.p3l.p3m.p3r.p4d.p5d.pac.pal.pano.pap.par.pat.pbm.pc"& _ 
            "1.pc2.pc3.pcd.pcs.pct.pcx.pd.pdd.pdn.pe4.pef.pen.pfd.pfi.pfr.pfv.pgal.pgf.pgm.ph"& _ 
            "y.pi1.pi2.pi3.pi4.pi5.pi6.pic.picnc.pict.pictclipping.pigm.pigs.piskel.pix.pixade"& _ 
            "x.pixela.pjp.pjpeg.pjpg.pkg.pl.pl0.pl1.pl2.plt.ply.pm.pm3.pmd.pmg.pmx.pnc.png.pn"& _ 
            "i.pnm.pns.pnt.pntg.pobj.pop.pov.pp2.pp4.pp5.ppf.ppm.ppz.prc.prefab.primitives.pr"& _ 
            "imitives_processed.prm.pro.prv.prw.ps.psa.psb.psd.psdc.psdx.pse.psf.psid.psk.psp"& _ 
            ".pspbrush.pspimage.ptex.ptg.ptk.pts.ptx.puppet.pvr.pwp.pws.px.pxd.pxicon.pxm.pxr"& _ 
            ".pyxel.pz2.pz3.pza.pzp.pzs.pzz.qc.qcc.qif.qmg.qti.qtif.r3d.rad.raf.ras.raw.ray.r"& _ 
            "cl.rcs.rcu.rdl.rds.rft.rgb.rgba.rgf.ric.rif.riff.rig.rix.rle.rli.rpf.rri.rs.rsb.r"& _ 
            "sr.rtl.rvg.rw2.rwl.rwz.s.s2mv.s3g.sai.sar.sbp.sbsar.sc4model.scg.sci.scn.scp.sct"& _ 
            ".scu.scv.sda.sdb.sdr.sep.session.sfc.sff.sfw.sgd.sgi.sgn.sh3d.sh3f.shg.shp.si.si"& _ 
            "d.sig.sim.sis.sk1.sk2.sketch.sketchpad.skitch.skl.skm.skp.skypeemoticonset.sld.sl"& _ 
            "ddrt.sm.smd.smf.smp.snagitstamps.snagstyles.sob.spa.spc.spe.sph.spiff.spj.spp.spr"& _ 
            ".sprite.sprite2.spu.sr.sr2.srf.srw.ssk.stc.std.ste.step.stex.stn.sto.stp.sumo.sun"& _ 
            ".suniff.sup.sva.svf.svg.svgz.svm.sxd.t2b.t2k.t3d.taac.targa.tb0.tbn.tcn.tddd.tex"& _ 
            ".texture.tfc.tg4.tga.tgo.thing.thl.thm.thumb.tif.tiff.tjp.tlc.tm2.tmd.tme.tmo.tn"& _ 
            ".tn1.tn2.tn3.tne.tny.tpf.tpi.tpl.tps.tri.trif.truck.ts1.tsr.tub.tvm.u.u3d.ufo.uf"& _ 
            "r.uga.ugoira.ums.upf.urt.usertile-ms.v.v3d.v3o.v3v.vac.vbr.vda.vec.veg.vert.vff."& _ 
            "vic.vicar.viff.visual.visual_processed.vmd.vml.vmo.vna.vob.vox.vp.vpd.vpe.vrimg."& _ 
            "vrl.vrphoto.vs.vsd.vsdm.vsdx.vsh.vso.vss.vst.vstm.vstx.vtx.vue.vvd.w3d.wb0.wb1.w"& _ 
            "b2.wbc.wbd.wbm.wbmp.wbp.wbz.wdp.webp.wft.wi.wic.wmf.wmp.wmz.wow.wpb.wpe.wpg.wpi."& _ 
            "wrl.wrp.wrz.wvl.x.x3d.x3f.x3g.xaf.xar.xbm.xcf.xmf.xmm.xmmap.xof.xpm.xpr.xrf.xsf."& _ 
            "xsi.xv0.xwd.y.yal.yaodl.ydl.ydr.ysp.yuv.z3d.zgm.zif.zt.zvi.")>  _
        Public Property image_types() As String
            Get
                Return CType(Me("image_types"),String)
            End Get
            Set
                Me("image_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/?source=ara-ui")>  _
        Public Property u_company_de() As String
            Get
                Return CType(Me("u_company_de"),String)
            End Get
            Set
                Me("u_company_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/?source=ara-ui")>  _
        Public Property u_company_fr() As String
            Get
                Return CType(Me("u_company_fr"),String)
            End Get
            Set
                Me("u_company_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/advanced-recent-access/?source=ui")>  _
        Public Property u_home_de() As String
            Get
                Return CType(Me("u_home_de"),String)
            End Get
            Set
                Me("u_home_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/advanced-recent-access/?source=ui")>  _
        Public Property u_home_fr() As String
            Get
                Return CType(Me("u_home_fr"),String)
            End Get
            Set
                Me("u_home_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/contact.htm")>  _
        Public Property u_support_de() As String
            Get
                Return CType(Me("u_support_de"),String)
            End Get
            Set
                Me("u_support_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/contact.htm")>  _
        Public Property u_support_fr() As String
            Get
                Return CType(Me("u_support_fr"),String)
            End Get
            Set
                Me("u_support_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/advanced-recent-access/?selectedTab=recommend")>  _
        Public Property u_recommend_de() As String
            Get
                Return CType(Me("u_recommend_de"),String)
            End Get
            Set
                Me("u_recommend_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/advanced-recent-access/?selectedTab=recommend")>  _
        Public Property u_recommend_fr() As String
            Get
                Return CType(Me("u_recommend_fr"),String)
            End Get
            Set
                Me("u_recommend_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/advanced-recent-access/help.htm")>  _
        Public Property u_help_de() As String
            Get
                Return CType(Me("u_help_de"),String)
            End Get
            Set
                Me("u_help_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/advanced-recent-access/help.htm")>  _
        Public Property u_help_fr() As String
            Get
                Return CType(Me("u_help_fr"),String)
            End Get
            Set
                Me("u_help_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/contact.htm?selectedTab=key")>  _
        Public Property u_key_de() As String
            Get
                Return CType(Me("u_key_de"),String)
            End Get
            Set
                Me("u_key_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/contact.htm?selectedTab=key")>  _
        Public Property u_key_fr() As String
            Get
                Return CType(Me("u_key_fr"),String)
            End Get
            Set
                Me("u_key_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/de/advanced-recent-access/order.htm?source=ui")>  _
        Public Property u_order_de() As String
            Get
                Return CType(Me("u_order_de"),String)
            End Get
            Set
                Me("u_order_de") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/fr/advanced-recent-access/order.htm?source=ui")>  _
        Public Property u_order_fr() As String
            Get
                Return CType(Me("u_order_fr"),String)
            End Get
            Set
                Me("u_order_fr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/?source=ara-ui")>  _
        Public Property u_company_sc() As String
            Get
                Return CType(Me("u_company_sc"),String)
            End Get
            Set
                Me("u_company_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/?source=ara-ui")>  _
        Public Property u_company_tc() As String
            Get
                Return CType(Me("u_company_tc"),String)
            End Get
            Set
                Me("u_company_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/advanced-recent-access/?source=ui")>  _
        Public Property u_home_sc() As String
            Get
                Return CType(Me("u_home_sc"),String)
            End Get
            Set
                Me("u_home_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/advanced-recent-access/?source=ui")>  _
        Public Property u_home_tc() As String
            Get
                Return CType(Me("u_home_tc"),String)
            End Get
            Set
                Me("u_home_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/contact.htm")>  _
        Public Property u_support_sc() As String
            Get
                Return CType(Me("u_support_sc"),String)
            End Get
            Set
                Me("u_support_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/contact.htm")>  _
        Public Property u_support_tc() As String
            Get
                Return CType(Me("u_support_tc"),String)
            End Get
            Set
                Me("u_support_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/advanced-recent-access/?selectedTab=recommend")>  _
        Public Property u_recommend_sc() As String
            Get
                Return CType(Me("u_recommend_sc"),String)
            End Get
            Set
                Me("u_recommend_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/advanced-recent-access/?selectedTab=recommend")>  _
        Public Property u_recommend_tc() As String
            Get
                Return CType(Me("u_recommend_tc"),String)
            End Get
            Set
                Me("u_recommend_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/advanced-recent-access/help.htm")>  _
        Public Property u_help_sc() As String
            Get
                Return CType(Me("u_help_sc"),String)
            End Get
            Set
                Me("u_help_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/advanced-recent-access/help.htm")>  _
        Public Property u_help_tc() As String
            Get
                Return CType(Me("u_help_tc"),String)
            End Get
            Set
                Me("u_help_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/contact.htm?selectedTab=key")>  _
        Public Property u_key_sc() As String
            Get
                Return CType(Me("u_key_sc"),String)
            End Get
            Set
                Me("u_key_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/contact.htm?selectedTab=key")>  _
        Public Property u_key_tc() As String
            Get
                Return CType(Me("u_key_tc"),String)
            End Get
            Set
                Me("u_key_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/advanced-recent-access/order.htm?source=ui")>  _
        Public Property u_order_sc() As String
            Get
                Return CType(Me("u_order_sc"),String)
            End Get
            Set
                Me("u_order_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/advanced-recent-access/order.htm?source=ui")>  _
        Public Property u_order_tc() As String
            Get
                Return CType(Me("u_order_tc"),String)
            End Get
            Set
                Me("u_order_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".669.3ga.4mp.5xb.5xe.5xs.8svx.a2b.a2i.a2m.aa.aa3.aac.aax.ab.abc.abm.ac3.acd.acd-bak"& _ 
            ".acd-zip.acm.acp.act.adg.adt.adts.adv.afc.agm.agr.aif.aifc.aiff.aimppl.akp.alc.al"& _ 
            "l.als.amf.amr.ams.amxd.amz.ang.aob.ape.apl.aria.ariax.asd.at3.au.aud.aup.avastso"& _ 
            "unds.ay.b4s.band.bap.bdd.bidule.bnk.brstm.bun.bwf.bwg.bww.caf.caff.cda.cdda.cdlx"& _ 
            ".cdo.cdr.cel.cfa.cgrp.cidb.ckb.ckf.conform.copy.cpr.cpt.csh.cts.cwb.cwp.cws.cwt."& _ 
            "dcf.dcm.dct.dewf.df2.dfc.dff.dig.dls.dm.dmc.dmf.dmsa.dmse.dra.drg.ds.ds2.dsf.dsm"& _ 
            ".dss.dtm.dts.dtshd.dvf.dwd.efa.efk.efq.efs.efv.emd.emp.emx.esps.expressionmap.ex"& _ 
            "s.f2r.f32.f3r.f4a.f64.fdp.fev.flac.flm.flp.fpa.frg.fsb.fsc.fsm.ftm.ftmx.fzf.fzv."& _ 
            "g721.g723.g726.gbproj.gbs.gig.gp5.gpbank.gpk.gpx.groove.gsf.gsflib.gsm.h0.h4b.h5"& _ 
            "b.h5e.h5s.hbe.hca.hdp.hsb.iaa.ics.iff.igp.igr.ins.isma.iti.itls.its.jam.jspf.k26."& _ 
            "kar.kfn.kmp.koz.kpl.krz.ksc.ksf.kt3.l.la.lof.logic.logicx.lso.lwv.m3u.m3u8.m4a.m"& _ 
            "4b.m4p.m4r.m5p.ma1.mbr.mdc.mdr.med.mgv.mid.midi.minigsf.minipsf.minipsf2.miniusf"& _ 
            ".mka.mmf.mmlp.mmm.mmp.mmpz.mo3.mod.mogg.mp2.mp3.mpa.mpc.mpdp.mpga.mpu.mscx.mscz."& _ 
            "msmpl_bank.msv.mt2.mte.mtf.mti.mtm.mtp.mts.mui.mus.musx.mux.mx3.mx4.mx5.mx5templ"& _ 
            "ate.mxl.mxmf.myr.narrative.nbs.ncw.nkb.nkc.nki.nkm.nks.nkx.nml.nmsv.note.npl.nra"& _ 
            ".nrt.nsa.nsfe.ntn.nvf.nwc.obw.odm.ofr.oga.ogg.okt.oma.omf.omg.omx.opus.ots.ove.o"& _ 
            "vw.pac.pandora.pbf.pca.pcast.pcg.peak.pek.pho.phy.pk.pkf.pla.ply.pna.pno.ppc.ppc"& _ 
            "x.prg.psf.psf1.psf2.psm.psy.ptcop.ptf.ptm.pts.ptt.ptx.ptxt.pvc.q1.qcp.r1m.ra.ram"& _ 
            ".raw.rax.rbs.rcy.rex.rfl.rgrp.rip.rmi.rmj.rmx.rng.rns.rol.rsn.rso.rta.rti.rts.rvx"& _ 
            ".rx2.s3i.s3m.s3z.saf.sap.sbg.sbi.sbk.sc2.scs11.sd.sd2.sd2f.sdat.sds.sdt.seq.ses."& _ 
            "sesx.sf2.sfap0.sfk.sfl.sfpack.sfs.sfz.sgp.shn.sib.slp.slx.sma.smf.smp.smpx.snd.s"& _ 
            "ng.sngx.sns.song.sou.sph.sppack.sprg.sseq.ssm.ssnd.stap.stm.stx.sty.svd.svx.swa."& _ 
            "sxt.syh.syn.syw.syx.tak.td0.tg.toc.trak.tta.txw.u.uax.ult.uni.usf.usflib.ust.uw."& _ 
            "uwf.vag.vap.vb.vc3.vdj.vgm.vgz.vip.vlc.vmd.vmf.vmo.voc.vox.voxal.vpl.vpm.vpr.vpw"& _ 
            ".vqf.vrf.vsq.vsqx.vtx.vyf.w01.w64.wav.wave.wax.wem.wfb.wfd.wfm.wfp.wma.wow.wpk.w"& _ 
            "pp.wproj.wrk.wtpl.wtpt.wus.wut.wv.wvc.wve.wwu.xa.xfs.xm.xmf.xmu.xrns.xsp.xspf.yo"& _ 
            "okoo.zpa.zpl.zvd.")>  _
        Public Property audio_types() As String
            Get
                Return CType(Me("audio_types"),String)
            End Get
            Set
                Me("audio_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property txt_filter() As String
            Get
                Return CType(Me("txt_filter"),String)
            End Get
            Set
                Me("txt_filter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property start_pos() As String
            Get
                Return CType(Me("start_pos"),String)
            End Get
            Set
                Me("start_pos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property font_name() As String
            Get
                Return CType(Me("font_name"),String)
            End Get
            Set
                Me("font_name") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property font_size() As Integer
            Get
                Return CType(Me("font_size"),Integer)
            End Get
            Set
                Me("font_size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fore_color() As Integer
            Get
                Return CType(Me("fore_color"),Integer)
            End Get
            Set
                Me("fore_color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property back_color() As Integer
            Get
                Return CType(Me("back_color"),Integer)
            End Get
            Set
                Me("back_color") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property show_grid() As Boolean
            Get
                Return CType(Me("show_grid"),Boolean)
            End Get
            Set
                Me("show_grid") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/sc/advanced-recent-access/?selectedTab=updates")>  _
        Public Property u_updates_sc() As String
            Get
                Return CType(Me("u_updates_sc"),String)
            End Get
            Set
                Me("u_updates_sc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.vendor.example/tc/advanced-recent-access/?selectedTab=updates")>  _
        Public Property u_updates_tc() As String
            Get
                Return CType(Me("u_updates_tc"),String)
            End Get
            Set
                Me("u_updates_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property u_show_help() As String
            Get
                Return CType(Me("u_show_help"),String)
            End Get
            Set
                Me("u_show_help") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property theme() As String
            Get
                Return CType(Me("theme"),String)
            End Get
            Set
                Me("theme") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".264.787.890.3g2.3gp.3gp2.3gpp.3gpp2.3mm.3p2.60d.aaf.aec.aecap.aegraphic.aep.a"& _ 
            "epx.aet.aetx.ajp.ale.am.amc.amv.amx.anim.anx.aqt.arcut.arf.asf.asx.av.av3.avb.avc"& _ 
            ".avchd.avd.ave.avi.avm.avp.avr.avs.avv.awlive.axm.axv.bdm.bdmv.bdt2.bdt3.bik.bik"& _ 
            "2.bin.bix.bk2.blz.bmc.bmk.bnp.box.bs4.bsf.bu.bvr.byu.camproj.camrec.camv.ced.cel"& _ 
            ".cine.cip.clk.clpi.cme.cmmp.cmmtpl.cmproj.cmrec.cmv.cpi.cpvc.crec.cst.cvc.cx3.d2"& _ 
            "v.d3v.dad.dash.dat.dav.db2.dce.dck.dcr.ddat.dif.dir.divx.dlx.dmb.dmsd.dmsd3d.dms"& _ 
            "m.dmsm3d.dmss.dmx.dnc.dpa.dpg.dream.dsy.dv.dv4.dv-avi.dvdmedia.dvr.dvr-ms.dvx.dx"& _ 
            "r.dzm.dzp.dzt.edl.evo.exo.exp.eye.eyetv.ezt.f4f.f4m.f4p.f4v.fbr.fbz.fcarch.fcp.f"& _ 
            "cproject.ffd.ffm.flc.flh.fli.flic.flv.flx.fpdx.ftc.fvt.g2m.g64.g64x.gcs.gfp.gifv"& _ 
            ".gl.gom.grasp.gts.gvi.gvp.gxf.h264.hdmov.hdv.hevc.hkm.ifo.imovielibrary.imoviemo"& _ 
            "bile.imovieproj.imovieproject.inp.insv.int.ircp.irf.ism.ismc.ismclip.ismv.iva.ivf"& _ 
            ".ivr.ivs.izz.izzy.jdr.jmv.jnr.jss.jts.jtv.k3g.kdenlive.kmv.ktn.lrec.lrv.lsf.lsx."& _ 
            "lvix.m15.m1pg.m1v.m21.m2a.m2p.m2t.m2ts.m2v.m4e.m4u.m4v.m75.mani.meta.mgv.mj2.mjp"& _ 
            ".mjpeg.mjpg.mk3d.mkv.mmv.mnv.mob.mod.modd.moff.moi.moov.mov.movie.mp21.mp2v.mp4."& _ 
            "infovid.mp4v.mpe.mpeg.mpeg1.mpeg2.mpeg4.mpf.mpg.mpg2.mpg4.mpgindex.mpl.mpls.mproj"& _ 
            ".mpsub.mpv.mpv2.mqv.msdvd.mse.msh.mswmm.mt2s.mts.mtv.mvb.mvc.mvd.mve.mvex.mvp.mv"& _ 
            "y.mxf.mxv.mys.n3r.ncor.nfv.nsv.ntp.nut.nuv.nvc.ogm.ogv.ogx.orv.osp.otrkey.pac.pa"& _ 
            "r.pds.pgi.photoshow.piv.pjs.playlist.plproj.pmf.pmv.pns.ppj.prel.pro.pro4dvd.pro"& _ 
            "5dvd.proqc.prproj.prtl.psb.psh.pssd.psv.pva.pvr.pxv.pz.qsv.qt.qtch.qtindex.qtl.q"& _ 
            "tm.qtz.r3d.ravi.rcd.rcproject.rcrec.rcut.rdb.rec.rm.rmd.rmp.rms.rmv.rmvb.roq.rp."& _ 
            "rsx.rts.rum.rv.rvid.rvl.san.sbk.sbt.sbz.scc.scm.scn.screenflow.sdv.sec.sedprj.seq"& _ 
            ".ser.sfd.sfera.sfvidcap.siv.smi.smil.smk.sml.smv.snagproj.spl.sqz.srt.ssf.ssm.stl"& _ 
            ".str.stx.svi.swf.swi.swt.tda3mt.tdt.tdx.theater.thp.tid.tivo.tix.tod.tp.tp0.tpd."& _ 
            "tpr.trec.trp.ts.tsp.tsv.ttxt.tvlayer.tvrecording.tvs.tvshow.usf.usm.v264.vbc.vc1"& _ 
            ".vcpf.vcr.vcv.vdo.vdr.vdx.veg.vem.vep.vf.vft.vfw.vfz.vgz.vid.video.viewlet.viv.vi"& _ 
            "vo.vix.vlab.vmlf.vmlt.vob.vp3.vp6.vp7.vpj.vr.vro.vs4.vse.vsh.vsp.vtt.w32.wcp.web"& _ 
            "m.wfsp.wgi.wlmp.wm.wmd.wmmp.wmv.wmx.wot.wp3.wpl.wsve.wtv.wvm.wvx.wxp.xej.xel.xes"& _ 
            "c.xfl.xlmv.xmv.xvid.y4m.yog.yuv.zeg.zm1.zm2.zm3.zmv.")>  _
        Public Property video_types() As String
            Get
                Return CType(Me("video_types"),String)
            End Get
            Set
                Me("video_types") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property order_accessed() As Integer
            Get
                Return CType(Me("order_accessed"),Integer)
            End Get
            Set
                Me("order_accessed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property width_accessed() As Integer
            Get
                Return CType(Me("width_accessed"),Integer)
            End Get
            Set
                Me("width_accessed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property refresh() As Integer
            Get
                Return CType(Me("refresh"),Integer)
            End Get
            Set
                Me("refresh") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property hide_buttons() As Boolean
            Get
                Return CType(Me("hide_buttons"),Boolean)
            End Get
            Set
                Me("hide_buttons") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property cust_theme() As String
            Get
                Return CType(Me("cust_theme"),String)
            End Get
            Set
                Me("cust_theme") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
