-- MelriVel question basket `soru_sepeti`: the four book tables as KitapTablolarıEkle (Mysql_Veritabani.vb)
-- makes them (its CREATE statements as they are), with the first rows a new book gets: altkonular 'Genel'
-- and kimlik row 1 (Versiyon 5, no reading/changing password: MD5 of "" as clsSifreleme.ToMD5 gives it).
-- Loaded into MariaDB by stubs/melrivel on first start (the start check looks for soru_sepeti/sorular.MYD).
SET NAMES utf8mb4;
CREATE DATABASE IF NOT EXISTS `soru_sepeti` DEFAULT CHARACTER SET utf8mb4;
USE `soru_sepeti`;

CREATE TABLE `altkonular` (`AltKonu` varchar(50) NOT NULL,PRIMARY KEY (`AltKonu`)) ENGINE=MyISAM AUTO_INCREMENT=16 DEFAULT CHARSET=utf8 ROW_FORMAT=DYNAMIC;

CREATE TABLE `etiketler` (`Kimlik` int(10) NOT NULL AUTO_INCREMENT,`Etiket` varchar(50) DEFAULT NULL,PRIMARY KEY (`Kimlik`),UNIQUE KEY `Etiket` (`Etiket`)) ENGINE=MyISAM AUTO_INCREMENT=7 DEFAULT CHARSET=utf8 ROW_FORMAT=DYNAMIC;

CREATE TABLE `kimlik` ( `id` int(10) NOT NULL AUTO_INCREMENT, `KimlikNo` varchar(255) DEFAULT NULL, `Kitap` varchar(100) DEFAULT NULL, `SifreDegistirme` varchar(50) DEFAULT NULL, `SifreOkuma` varchar(50) DEFAULT NULL, `Guncelleme` varchar(50) DEFAULT NULL, `Olusturan` varchar(100) DEFAULT NULL, `OlusturanLink` varchar(100) DEFAULT NULL, `Aciklama` longtext, `PicEtiket` longblob, `Versiyon` double(7,2) DEFAULT 5, `MinVersiyon` double(7,2) DEFAULT 1, `KimlikUpdate` int(10) DEFAULT 1, `EklenenGuncellemeler` varchar(1000) DEFAULT NULL, `FtpKullanici` varchar(100) DEFAULT NULL, `FtpKlasor` varchar(100) DEFAULT NULL, `FtpSifre` varchar(100) DEFAULT NULL, `FtpDefault` int(10) DEFAULT 1, PRIMARY KEY (`id`), KEY `KimlikNo` (`KimlikNo`)) ENGINE=MyISAM AUTO_INCREMENT=2 DEFAULT CHARSET=utf8 ROW_FORMAT=DYNAMIC;

CREATE TABLE `sorular` ( `id` int(10) NOT NULL AUTO_INCREMENT, `Yer` DOUBLE UNSIGNED NOT NULL default '0', `KimlikNo` varchar(100) DEFAULT NULL, `AltKonu` varchar(50) DEFAULT NULL, `TipEtiket` varchar(200) DEFAULT NULL, `TipSinif` int(10) DEFAULT NULL, `TipZorluk` tinyint(3) unsigned DEFAULT NULL, `TipCozuldu` tinyint(3) unsigned DEFAULT NULL, `TipCevap` tinyint(3) unsigned DEFAULT NULL, `TipOnemli` tinyint(3) unsigned DEFAULT NULL, `TipDogruCevap` tinyint(3) unsigned DEFAULT NULL, `TipBenimKlasorum` tinyint(3) unsigned DEFAULT NULL, `TipYazdir` tinyint(3) unsigned DEFAULT NULL, `TipNotEklenen` longtext, `Ekleyen` varchar(15) DEFAULT NULL, `EkleyenLink` varchar(200) DEFAULT NULL, `Soru` longtext, `KlasikCevap` longtext, `KlasikCevapVerilen` LONGTEXT NULL, `A` longtext, `B` longtext, `C` longtext, `D` longtext, `E` longtext, `F` longtext, `G` longtext, `H` longtext, `Soru2` longblob, `KlasikCevap2` longblob, `KlasikCevapVerilen2` LONGBLOB NULL, `A2` longblob, `B2` longblob, `C2` longblob, `D2` longblob, `E2` longblob, `F2` longblob, `G2` longblob, `H2` longblob, `TipVerilenCevap` tinyint(3) UNSIGNED NOT NULL default '0', `TipCevapKaristirma` tinyint(3) UNSIGNED NOT NULL default '0', `TipGeriBildirimOzel` int(10) DEFAULT NULL, `TipGeriBildirimD` varchar(50) DEFAULT NULL, `TipGeriBildirimY` varchar(50) DEFAULT NULL, `TipBayrak` tinyint(3)UNSIGNED NOT NULL default '0' , `TipVarsayilanPuan` tinyint(3) unsigned DEFAULT NULL, `TipUpdate` int(10) DEFAULT NULL, `TipKullaniciEkledi` int(5) DEFAULT 1, PRIMARY KEY (`id`), KEY `AltkonularSorular` (`AltKonu`), KEY `KimlikNo` (`KimlikNo`)) ENGINE=MyISAM AUTO_INCREMENT=1 DEFAULT CHARSET=utf8 ROW_FORMAT=COMPRESSED;

INSERT INTO altkonular (AltKonu) VALUES ('Genel');
INSERT INTO kimlik (id, KimlikNo, Kitap, SifreDegistirme, SifreOkuma, Guncelleme, Versiyon, MinVersiyon, KimlikUpdate, FtpDefault)
  VALUES (1, 'soru_sepeti', 'soru_sepeti', 'd41d8cd98f00b204e9800998ecf8427e', 'd41d8cd98f00b204e9800998ecf8427e', '01.01.2000', 5, 1, 1, 1);
