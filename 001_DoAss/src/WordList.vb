''' <summary>
''' Keeps fixed word material as comma-separated strings: English words sorted into lists by exact
''' length, and pinyin syllables as one full list plus lists by length. The English lists are set
''' when the module loads, while P0 to P5 remain Nothing until SetPinYin runs, so it has to be
''' called before any pinyin list is split. Callers read the strings directly and split them on
''' commas.
''' </summary>
Module WordList
    '英文单词表：E1 为一个字母的单词，E9 为九个字母的单词
    Public E1 As String = "a,i"
    ''' <summary>
    ''' Every entry in E1 to E9 has exactly as many letters as the list's digit, all lowercase with
    ''' no spaces or trailing comma, so Split on "," yields only whole words.
    ''' </summary>
    Public E2 As String = "am,an,as,at,be,by,do,go,he,hi,if,in,is,it,me,my,no,of,oh,ok,on,or,so,to,up,us,we"
    Public E3 As String = "act,add,age,air,all,and,any,app,art,ask,bad,bag,bar,bed,big,bit,box,boy,bus,buy,car,cat,cup,cut,day,dog,dry,eat,egg,end,eye,fan,far,fit,fix,fly,fun,get,god,hat,hot,ice,job,joy,key,kid,law,leg,let,lot,low,man,map,mix,new,now,oil,old,one,pay,pen,pet,pop,put,red,run,sea,see,set,sky,sun,tax,tea,ten,top,toy,two,use,way,web,win,yes"
    Public E4 As String = "baby,back,bank,best,bike,bird,blue,body,book,call,card,care,city,club,code,cool,data,deal,door,easy,face,fast,film,fire,fish,food,free,game,gift,girl,gold,good,hand,home,hope,idea,info,king,land,life,link,live,love,mail,make,mind,moon,name,news,nice,note,open,page,park,play,rain,road,rock,room,safe,sale,shop,show,site,snow,song,star,stop,talk,team,time,tour,tree,true,view,walk,want,wind,word,work,year,zone"
    Public E5 As String = "apple,beach,black,bread,build,clean,click,cloud,dream,earth,email,enjoy,field,focus,fresh,fruit,green,group,happy,heart,horse,house,image,light,lucky,magic,money,music,night,ocean,party,peace,phone,place,plant,power,press,quick,radio,river,smart,smile,space,sport,store,sugar,sweet,table,tiger,trade,train,water,white,world,young"
    Public E6 As String = "action,animal,beauty,bridge,camera,center,change,choice,design,doctor,energy,family,flower,forest,friend,future,garden,global,health,island,letter,market,master,mobile,nature,office,online,orange,people,planet,school,search,secret,silver,simple,summer,system,travel,winter,wonder"
    Public E7 As String = "account,balance,brother,capital,channel,company,country,digital,diamond,economy,freedom,network,picture,project,quality,science,service,society,station,teacher,theater,traffic,weather,welcome"
    Public E8 As String = "business,champion,computer,consumer,creative,discover,electric,festival,football,hospital,internet,language,magazine,mountain,personal,security,software,solution,shopping,standard,strategy,universe"
    Public E9 As String = "adventure,apartment,beautiful,butterfly,celebrity,chocolate,community,education,equipment,happiness,important,knowledge,marketing,president,professor,telephone,transport,wonderful"
    '拼音音节表：P0 全部，P1 一位，P2 两位，P3 三位，P4 四位，P5 四位以上
    Public P0, P1, P2, P3, P4, P5 As String
    ''' <summary>
    ''' Each call assigns all six strings from scratch, starting P0 with a plain assignment before
    ''' the &amp;= appends, so running it twice gives the same values instead of doubled text.
    ''' </summary>
    Sub SetPinYin()
        ' P0 is grouped by initial letter from a to z, starting with ao, ang, an, ai, a; besides
        ' the usual syllables it holds m and ng, and writes v in lv, nv, lve and nve.
        P0 = "ao,ang,an,ai,a,bu,bo,bing,bin,bie,biao,bi,beng,ben,bei,bao,bang,ban,bai,ba,cuo,cun,cui,cuan,cu,cou,cong,ci,chuo,chun,chui,chuang,chuan,chuai,chua,chu,chou,chong,"
        P0 &= "chi,cheng,chen,che,chao,chang,chan,chai,cha,ceng,cen,cei,ce,cao,cang,can,cai,ca,duo,dun,dui,duan,du,dou,dong,diu,ding,die,diao,dian,dia,di,deng,dei,"
        P0 &= "den,de,dao,dang,dan,dai,da,er,eng,en,ei,e,fu,fou,fo,feng,fen,fei,fang,fan,fa,guo,gun,gui,guang,guan,guai,gua,gu,gou,gong,geng,gen,gei,ge,gao,gang,gan,gai,ga,huo,hun,hui,huang,"
        ' The whole j group is written twice in a row, so splitting P0 gives each j syllable two
        ' times; P2 to P5 repeat their j entries the same way, e.g. ju and ji twice in P2.
        P0 &= "huan,huai,hua,hu,hou,hong,heng,hen,hei,he,hao,hang,han,hai,ha,jun,jue,juan,ju,jiu,jiong,jing,jin,jie,jiao,jiang,jian,jia,ji,jun,jue,juan,ju,jiu,jiong,jing,jin,jie,jiao,jiang,jian,"
        P0 &= "jia,ji,kuo,kun,kui,kuang,kuan,kuai,kua,ku,kou,kong,keng,ken,ke,kao,kang,kan,kai,ka,luo,lun,lve,lue,luan,lv,lu,lou,long,liu,ling,lin,lie,"
        P0 &= "liao,liang,lian,lia,li,leng,lei,le,lao,lang,lan,lai,la,mu,mou,mo,miu,ming,min,mie,miao,mian,mi,meng,men,mei,me,mao,mang,man,mai,ma,m,nun,"
        P0 &= "nuo,nve,nuan,nv,nu,nou,nong,niu,ning,nin,nie,niao,niang,nian,ni,ng,neng,nen,nei,ne,nao,"
        P0 &= "nang , nan, nai, na, ou, o, pu, pou, po, ping, pin, pie, piao, pian, pi, peng, pen, pei, pao, pang, pan, pai, pa, qun, que, quan, qu, "
        P0 &= "qiu , qiong, qing, qin, qie, qiao, qiang, qian, qia, qi, ruo, run, rui, ruan, ru, rou, rong, ri, reng, ren, re, rao, rang, ran, suo, "
        P0 &= "sun, sui, suan, su, sou, song, si, shuo, shun, shui, shuang, shuan, shuai, shua, shu, shou, shi, sheng, shen, shei, she, shao, shang, "
        P0 &= "shan, shai, sha, seng, sen, se, sao, sang, san, sai, sa, tuo, tun, tui, tuan, tu, tou, tong, ting, tie, tiao, tian, ti, teng, te, tao, "
        P0 &= "tang, Tan, tai, ta, wu, wo, weng, wen, wei, wang, wan, wai, wa, xun, xue, xuan, xu, xiu, xiong, xing, xin, xie, xiao, xiang, xian, xia, "
        P0 &= "xi, yun, yue, yuan, yu, you, yong, yo, ying, yin, yi, ye, yao, yang, yan, ya, zuo, zun, zui, zuan, zu, zou, zong, zi, zhuo, zhun, zhui, "
        P0 &= "zhuang, zhuan, zhuai, zhua, zhu, zhou, zhong, zhi, zheng, zhen, zhei, zhe, zhao, zhang, zhan, zhai, zha, zeng, zen, zei, ze, zao, zang, "
        ' This last piece ends in a comma, so Split(P0, ",") returns an empty string as its final
        ' item.
        P0 &= "zan, zai, za,"
        ' Later parts of P0 are written with ", " separators. Removing the spaces keeps every
        ' syllable free of blanks.
        P0 = Replace(P0, " ", "")
        ' P1..P5 group syllables by length: one letter, two, three, four, and five or six.
        P1 = "a,e,m,o"
        ' Unlike P0, P1 to P5 are single literals with no spaces and no trailing comma.
        P2 = "ao,an,ai,bu,bo,bi,ba,cu,ci,ce,ca,du,di,de,da,er,en,ei,fu,fo,fa,gu,ge,ga,hu,he,ha,ju,ji,ju,ji,ku,ke,ka,lv,lu,li,le,la,mu,mo,mi,me,ma,nv,nu,ni,ng,ne,na,ou,pu,po,pi,pa,qu,qi,ru,ri,re,su,si,se,sa,tu,ti,te,ta,wu,wo,wa,xu,xi,yu,yo,yi,ye,ya,zu,zi,ze,za"
        P3 = "ang,bin,bie,ben,bei,bao,ban,bai,cuo,cun,cui,cou,chu,chi,che,cha,cen,cei,cao,can,cai,duo,dun,dui,dou,diu,die,dia,dei,den,dao,dan,dai,eng,fou,fen,fei,fan,guo,gun,gui,gua,gou,gen,gei,gao,gan,gai,huo,hun,hui,hua,hou,hen,hei,hao,han,hai,jun,jue,jiu,jin,jie,jia,jun,jue,jiu,jin,jie,jia,kuo,kun,kui,kua,kou,ken,kao,kan,kai,luo,lun,lve,lue,lou,liu,lin,lie,lia,lei,lao,lan,lai,mou,miu,min,mie,men,mei,mao,man,mai,nun,nuo,nve,nou,niu,nin,nie,nen,nei,nao,nan,nai,pou,pin,pie,pen,pei,pao,pan,pai,qun,que,qiu,qin,qie,qia,ruo,run,rui,rou,ren,rao,ran,suo,sun,sui,sou,shu,shi,she,sha,sen,sao,san,sai,tuo,tun,tui,tou,tie,tao,Tan,tai,wen,wei,wan,wai,xun,xue,xiu,xin,xie,xia,yun,yue,you,yin,yao,yan,zuo,zun,zui,zou,zhu,zhi,zhe,zha,zen,zei,zao,zan,zai"
        P4 = "bing,biao,beng,bang,cuan,cong,chuo,chun,chui,chua,chou,chen,chao,chan,chai,ceng,cang,duan,dong,ding,diao,dian,deng,dang,feng,fang,guan,guai,gong,geng,gang,huan,huai,hong,heng,hang,juan,jing,jiao,jian,juan,jing,jiao,jian,kuan,kuai,kong,keng,kang,luan,long,ling,liao,lian,leng,lang,ming,miao,mian,meng,mang,nuan,nong,ning,niao,nian,neng,nang,ping,piao,pian,peng,pang,quan,qing,qiao,qian,ruan,rong,reng,rang,suan,song,shuo,shun,shui,shua,shou,shen,shei,shao,shan,shai,seng,sang,tuan,tong,ting,tiao,tian,teng,tang,weng,wang,xuan,xing,xiao,xian,yuan,yong,ying,yang,zuan,zong,zhuo,zhun,zhui,zhua,zhou,zhen,zhei,zhao,zhan,zhai,zeng,zang"
        ' P5 lists the five-letter syllables first and ends with the six-letter chuang, shuang and
        ' zhuang.
        P5 = "chuan,chuai,chong,cheng,chang,guang,huang,jiong,jiang,jiong,jiang,kuang,liang,niang,qiong,qiang,shuan,shuai,sheng,shang,xiong,xiang,zhuan,zhuai,zhong,zheng,zhang,chuang,shuang,zhuang"
    End Sub
End Module
